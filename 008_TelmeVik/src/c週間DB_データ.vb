' Holds one weekly schedule row and converts it to and from database records by reflection over a
' shared field list. Every service kind shares the common columns: office, weekday, start and end
' times, service kind, code and code name. The fifteen generic slots 対象_個別項目01 to 15 are reused
' per kind through tagged properties. Many flags are not stored but read from the stored code
' name. Setサービスコード再計算 and s_Set対象_13_一日での２回超 feed those flags into Ver4対応_サービスコード and replace the
' code and name with the result. Shared helpers merge an edited weekly list, unify the 中山間 flags
' per office and kind, and drop overlapping 通所 rows on the same weekday.
Imports System.Reflection

''' <summary>
''' Implements I介護スケジュール_初回加算 through the I初回加算用_ members at the end of the class. LoadData_Ado,
''' SaveData_Ado, Clone and IsUpdate walk mPublicFieldList rather than naming fields. A field added
''' here therefore takes part in loading, saving, copying and comparing whenever
''' mClassPool.GetClassPool returns it. In LoadData_Ado and SaveData_Ado it is handled only if its
''' type is String, Int32 or DateTime.
''' </summary>
Public Class c週間DB_データ
    Implements I介護スケジュール_初回加算

    ''' <summary>
    ''' Clone(c週間DB_データ) always replaces this with a new GUID string, so a copy never shares its
    ''' source's key. Clone(c週間DB_計画書) instead copies the plan row's key as is. 週間DBリストのマージ uses
    ''' this key to recognise the reference row that was edited.
    ''' </summary>
    Public 更新キー As String
    ''' <summary>
    ''' SaveData_Ado always builds a new value before writing: the plan key, up to eight characters
    ''' of the user's name and six characters of a new GUID. 週間DBリストのマージ blanks it on rows it moves
    ''' into the original list.
    ''' </summary>
    Public PK_プラン_居宅週間 As String
    Public FK_プラン_メイン As String
    Public FK_利用者 As String
    ''' <summary>
    ''' サービスをうけることになる時間スロットの開始時間 yyyy/mm/dd hh:mm:00
    ''' </summary>
    ''' <remarks>開始時間</remarks>
    Public サービス開始日時 As DateTime
    ''' <summary>
    ''' サービスの時間スロットの終了時間
    ''' </summary>
    ''' <remarks></remarks>
    Public サービス終了日時 As DateTime

    ''' <summary>
    ''' 曜日のみ. "月曜日" のように、日付は入らない
    ''' </summary>
    ''' <remarks></remarks>
    Public 対象_曜日 As String
    Public 対象_サービス種類 As String
    Public 対象_サービスコード As String
    Public 対象_サービスコード名称 As String
    Public FK_サービス事業所 As String
    Public 対象_XX_サービス提供体制強化加算 As String

    ''' <summary>
    ''' "2.該当" or "1.非該当"
    ''' </summary>
    ''' <remarks></remarks>
    Public 対象_XX_中山間地域事業所加算 As String


    ''' <summary>
    ''' "2.該当" or "1.非該当"
    ''' </summary>
    ''' <remarks></remarks>
    Public 対象_XX_中山間地域利用者加算 As String


    Public 対象_XX_介護職員処遇改善加算 As String
    Public 対象_XX_若年性認知症利用者受入加算 As String

    ''' <remarks>内容によって、意味が変わる</remarks>
    Public 対象_個別項目01 As String
    ''' <summary>
    ''' Slots 01 to 15 carry different meanings for different service kinds. Each property below
    ''' writes a short tag followed by the value, and on read it removes that tag with Replace. For
    ''' example, 対象_13_資格者区分 stores '資格：' &amp; value in slot 01, while 対象_通所_入浴 stores '入浴：' &amp;
    ''' value in the same slot. A slot holds one meaning at a time, so the property used must match
    ''' 対象_サービス種類. Otherwise the getter returns the other kind's text with its tag still in it.
    ''' </summary>
    Public 対象_個別項目02 As String
    Public 対象_個別項目03 As String
    Public 対象_個別項目04 As String
    Public 対象_個別項目05 As String
    Public 対象_個別項目06 As String
    Public 対象_個別項目07 As String
    Public 対象_個別項目08 As String
    Public 対象_個別項目09 As String
    Public 対象_個別項目10 As String
    Public 対象_個別項目11 As String
    Public 対象_個別項目12 As String
    Public 対象_個別項目13 As String
    Public 対象_個別項目14 As String
    Public 対象_個別項目15 As String

    ''' <summary>
    ''' Read only through Is通所_送迎減算, which is true when fc.ToInt of this text equals 2.
    ''' </summary>
    Public 対象_XX_通所_送迎減算 As String

    ''' <summary>
    ''' Backing fields for the 7X monthly flags. Unlike the 13 and 63 versions, these values are not
    ''' packed into a 対象_個別項目 slot. s_再Setサービス事業所体制加算 blanks them for kind 76 when the office
    ''' setting is below 2.
    ''' </summary>
    Private m対象_7X_月１回_緊急時訪問 As String
    Private m対象_7X_月１回_特別管理 As String
    Private m対象_13_区分_特別管理 As String


    ''' <summary>
    ''' 欠員　定員超過　記載なし or Blank (2)小規模　(3)突発的　(4)悪天候
    ''' </summary>
    ''' <remarks></remarks>
    Public 対象_7X_月１回_減算指定 As String

    '' 2009/11/17 ヘルパー割当支援の為
    Public HA_ヘルパー１ｉｄ As String
    ''' <summary>
    ''' Helper assignment results. Clearヘルパーアサイン情報 and Setヘルパーアサイン情報 always clear or copy all six
    ''' HA_ fields together, so a partial assignment is never left behind by those methods.
    ''' </summary>
    Public HA_ヘルパー１氏名 As String
    Public HA_ヘルパー２ｉｄ As String
    Public HA_ヘルパー２氏名 As String
    Public HA_割当メッセージ As String
    Public HA_割当済みフラグ As String

    ''' <summary>
    ''' 週間スケジュールクラスでは１レコードに保険関連項目は何もないので医療週間スケジュールクラスもここでインスタンス化される
    ''' </summary>
    ''' <remarks></remarks>
    Public Property _医療_週間DB_データ As c医療_週間DB_データ

    ''' <summary>
    ''' Declared Overloads, not Overrides. It is chosen when called through a c週間DB_データ variable,
    ''' while a call through an Object reference runs the base ToString.
    ''' </summary>
    Public Overloads Function ToString() As String
        Return Me.aDebugデータ内容 & " 更新キー:" & Me.更新キー
    End Function

    ''' <summary>
    ''' Numeric service kind used by most kind checks in this class. 対象_サービス種類 may hold a bare
    ''' number or the numbered name text that SaveData_Ado writes, so comparisons go through
    ''' fc.ToInt instead of comparing text.
    ''' </summary>
    Public ReadOnly Property Intサービス種類() As Integer
        Get
            Return fc.ToInt(Me.対象_サービス種類, False)
        End Get
    End Property

    ''' <summary>
    ''' A row counts as a medical visit schedule when a c医療_週間DB_データ object is attached. Clone
    ''' copies that object deeply, and IsUpdate and is対象XXフィールド更新 compare its fields as part of the
    ''' row.
    ''' </summary>
    Public ReadOnly Property Is医療訪問看護スケジュール() As Boolean
        Get
            Return Me._医療_週間DB_データ IsNot Nothing
        End Get
    End Property


    ''' <summary>
    ''' mIsLoad_Ado is set by LoadData_Ado and copied by Clone. Clone also sets mIs新規スケジュール to its
    ''' negation, so a copy of a loaded row is not new, while a copy of an unsaved row is.
    ''' </summary>
    Private mIsLoad_Ado As Boolean = False
    Private mIs新規スケジュール As Boolean
    Private mIsSelected As Boolean = False

    ''' <summary>
    ''' Target month as an integer. サービスコード名称 and 対象_11_サービス提供責任者減算 pass it to 西暦YM_Int2Date月初, and
    ''' the latter asserts it is non-zero for kinds 11 and 61. Clone copies it explicitly after its
    ''' field loop.
    ''' </summary>
    Public Property _対象年月 As Int32

    ''' <summary>
    ''' Both 中山間 checks are true only when fc.ToInt of the stored text equals 2. This matches the
    ''' '2.該当' and '1.非該当' texts that Set中山間XX加算_月内統一 writes back.
    ''' </summary>
    Public ReadOnly Property Is中山間地域事業所() As Boolean
        Get
            Return 2 = fc.ToInt(Me.対象_XX_中山間地域事業所加算, False)
        End Get
    End Property

    Public ReadOnly Property Is中山間地域利用者() As Boolean
        Get
            Return 2 = fc.ToInt(Me.対象_XX_中山間地域利用者加算, False)
        End Get
    End Property


    ''' <summary>
    ''' Shared by all instances and starts as an empty array, so UBound is -1 until it is first
    ''' filled. LoadData_Ado, Clone, IsUpdate and SaveData_Ado fill it from mClassPool.GetClassPool
    ''' when it is empty. is対象XXフィールド更新 does not fill it and loops over whatever it already holds.
    ''' </summary>
    Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}

    ''' <summary>
    ''' 中山間加算 ヘルパー用
    ''' </summary>
    ''' <param name="ioリスト"></param>
    ''' <remarks>重複の場合は、極力、加算のある方を残す</remarks>
    Public Shared Sub Set中山間XX加算_月内統一(ByVal ioリスト As List(Of c週間DB_データ))
        ' First pass groups the rows by office key and service kind text and ORs their two flags.
        ' Add ignores rows where both flags are false, so a group exists only if at least one of
        ' its rows has a flag set.
        Dim obj_ref As New List(Of 中山間XX加算_データ)
        For Each wData As c週間DB_データ In ioリスト
            中山間XX加算_データ.Add(obj_ref, wData.FK_サービス事業所, wData.対象_サービス種類, wData.Is中山間地域事業所, wData.Is中山間地域利用者)
        Next
        ' Second pass writes each group's combined flags back onto every row of that group.
        ' Example: two rows of the same office and kind, one with 事業所加算 '2.該当' and one with
        ' '1.非該当', both end with '2.該当'. Rows whose group has no flag are not found and stay
        ' unchanged. The kind is matched as raw text, so '11' and a numbered kind name form
        ' separate groups.
        For Each wNewData As c週間DB_データ In ioリスト
            Dim wObj As 中山間XX加算_データ = 中山間XX加算_データ.Find(obj_ref, wNewData.FK_サービス事業所, wNewData.対象_サービス種類)
            If wObj IsNot Nothing Then
                wNewData.対象_XX_中山間地域事業所加算 = IIf(wObj.Is事業所加算あり, "2.該当", "1.非該当")
                wNewData.対象_XX_中山間地域利用者加算 = IIf(wObj.Is利用者加算あり, "2.該当", "1.非該当")
            End If
        Next
    End Sub

#Region "対象XXは、コードがない為、週間カレンダーの 週程度の期間を見越して、とる"

    ''' <summary>
    ''' 若年性認知症
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Is若年性認知症受入加算() As Boolean
        Get
            ' Uses the same test against 2 as the other XX flags. s_再Setサービス事業所体制加算 forces the
            ' stored text to '1.なし' when the office setting for the month is below 2.
            Return 2 = fc.ToInt(Me.対象_XX_若年性認知症利用者受入加算, False)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Read from the code name, not stored. The staff shortage markers '・人欠' and '・欠' are tested
    ''' before the capacity markers '・定超' and '・超', so a name containing both kinds of marker gives
    ''' '職員欠員'. A name with neither gives an empty string.
    ''' </summary>
    Public ReadOnly Property 対象_XX_減算指定() As String
        Get
            If 0 < InStr(Me.対象_サービスコード名称, "・人欠") OrElse _
               0 < InStr(Me.対象_サービスコード名称, "・欠") Then
                Return "職員欠員"
            ElseIf 0 < InStr(Me.対象_サービスコード名称, "・定超") OrElse _
               0 < InStr(Me.対象_サービスコード名称, "・超") Then
                Return "定員超過"
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' For kinds 31 and 34 the reduction is read from the wording of the guidance code name. For
    ''' every other kind it is simply the presence of '・同' in the name.
    ''' </summary>
    Public ReadOnly Property 対象_XX_同一建物居住減算() As String
        Get
            If 31 = Me.Intサービス種類 OrElse 34 = Me.Intサービス種類 Then
                ' Names containing '薬剤師居宅療養Ⅱ' count as reduced when they also contain full-width
                ' '３' or '４'.
                If 0 < InStr(Me.対象_サービスコード名称, "薬剤師居宅療養Ⅱ") Then
                    If 0 < InStr(Me.対象_サービスコード名称, "３") OrElse _
                     0 < InStr(Me.対象_サービスコード名称, "４") Then
                        Return "2.該当"
                    Else
                        Return "1.非該当"
                    End If
                ElseIf 0 < InStr(Me.対象_サービスコード名称, "歯科") OrElse _
                     0 < InStr(Me.対象_サービスコード名称, "管理栄養士") OrElse _
                     0 < InStr(Me.対象_サービスコード名称, "看護職員") Then
                    ' Reached only when the name lacks '薬剤師居宅療養Ⅱ'. For 歯科, 管理栄養士 and 看護職員 names
                    ' the reduction marker is 'Ⅱ'.
                    If 0 < InStr(Me.対象_サービスコード名称, "Ⅱ") Then
                        Return "2.該当"
                    Else
                        Return "1.非該当"
                    End If

                Else
                    ' Any other 31 or 34 name counts as reduced when it contains full-width '２'.
                    If 0 < InStr(Me.対象_サービスコード名称, "２") Then
                        Return "2.該当"
                    Else
                        Return "1.非該当"
                    End If
                End If
            Else
                Return IIf(0 < InStr(Me.対象_サービスコード名称, "・同"), "2.該当", "1.非該当")
            End If

        End Get
    End Property

    ''' <summary>
    ''' Tests the name-derived text above against 2, so for kinds 31 and 34 it follows the three
    ''' name rules, and for other kinds it follows '・同'.
    ''' </summary>
    Public ReadOnly Property Is同一建物居住減算() As Boolean
        Get
            Return 2 = fc.ToInt(Me.対象_XX_同一建物居住減算, False)
        End Get
    End Property

    Public ReadOnly Property Is通所_送迎減算() As Boolean
        Get
            Return 2 = fc.ToInt(Me.対象_XX_通所_送迎減算, False)
        End Get
    End Property

    ''' <summary>
    ''' True case is a name containing '・２人'. Setサービスコード再計算 passes this text for kind 11.
    ''' </summary>
    Public ReadOnly Property 対象_11_二人訪問() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・２人"), "2.該当", "1.非該当")
        End Get
    End Property
    ''' <summary>
    ''' '夜' is tested before '深', so a name containing both characters yields '夜朝'. Setサービスコード再計算
    ''' passes this text for kind 11.
    ''' </summary>
    Public ReadOnly Property 対象_XX_夜朝_深夜加算() As String
        Get
            If 0 < InStr(Me.対象_サービスコード名称, "夜") Then
                Return "夜朝"
            ElseIf 0 < InStr(Me.対象_サービスコード名称, "深") Then
                Return "深夜"
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Searches the name for '・' followed by the text that Ver4対応_サービスコード returns for the first day
    ''' of _対象年月, so the marker can change with the month. For kinds 11 and 61, a zero month fails
    ''' the assertion first. Other kinds run the lookup with whatever month is set.
    ''' </summary>
    Public ReadOnly Property 対象_11_サービス提供責任者減算() As String
        Get
            If 11 = Me.Intサービス種類 OrElse 61 = Me.Intサービス種類 Then
                If 0 = Me._対象年月 Then fc._Assert(False, "対象年月 プロパティが未設定")
            End If
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・" & Ver4対応_サービスコード.Get訪問介護_サービス提供責任者減算_文字列(fc.d日付関係.西暦YM_Int2Date月初(Me._対象年月))), "2.該当", "1.非該当")
        End Get
    End Property

    ''' <summary>
    ''' Tests '・Ⅰ', then '・Ⅱ', then '・Ⅲ', and the first match wins. The Roman numerals are distinct
    ''' single characters, so the tests do not overlap. A name without any of them gives '1.なし'.
    ''' </summary>
    Public ReadOnly Property 対象_11_事業所加算() As String
        Get
            If 0 < InStr(Me.対象_サービスコード名称, "・Ⅰ") Then
                Return "2.加算Ⅰ"
            ElseIf 0 < InStr(Me.対象_サービスコード名称, "・Ⅱ") Then
                Return "3.加算Ⅱ"
            ElseIf 0 < InStr(Me.対象_サービスコード名称, "・Ⅲ") Then
                Return "4.加算Ⅲ"
            Else
                Return "1.なし"

            End If
        End Get
    End Property

    ''' <summary>
    ''' Kind 11 only, stored in slot 01 without a tag. 対象_61_予防訪問介護_介護費区分 uses the same untagged
    ''' slot. A first character of '2' makes Is通院乗降 true, which changes how set開始終了日時 and both
    ''' Equals_スケジュール一致 overloads treat the end time.
    ''' </summary>
    Public Property 対象_11_介護内容区分() As String
        Get
            If 11 = Me.Intサービス種類 Then

                Return Me.対象_個別項目01
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 11 = Me.Intサービス種類 Then

                Me.対象_個別項目01 = Value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Kinds 11 and 61 share slot 03 with the tag '初回：'. Example: setting '2.あり' stores '初回：2.あり',
    ''' and reading returns '2.あり'. Replace removes the tag wherever it appears, not only at the
    ''' start. For other kinds the getter returns an empty string and the setter does nothing.
    ''' 週間DBリストのマージ copies this value across matching kind 11 rows.
    ''' </summary>
    Public Property 対象_11_初回加算() As String
        Get
            If 11 = Me.Intサービス種類 OrElse 61 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目03, "初回：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 11 = Me.Intサービス種類 OrElse 61 = Me.Intサービス種類 Then
                Me.対象_個別項目03 = "初回：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stores minutes as text, so 45 becomes '分数：45'. The getter strips the tag and passes the rest
    ''' through fc.ToInt. Kinds other than 11 read 0, and their setter call is ignored.
    ''' </summary>
    Public Property 対象_11_実サービス時間数() As Integer
        Get
            If 11 = Me.Intサービス種類 Then

                Return fc.ToInt(Replace(Me.対象_個別項目04, "分数：", ""), False)
            End If
            Return 0
        End Get
        Set(ByVal Value As Integer)
            If 11 = Me.Intサービス種類 Then

                Me.対象_個別項目04 = "分数：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 06 with the tag '提供：' for kinds 11 and 61. Other kinds use slot 06 under different
    ''' tags: '２超：', '個リ：', '選択：', '他２：' and '独自：'.
    ''' </summary>
    Public Property 対象_11_生活機能向上連携加算() As String
        Get
            If 11 = Me.Intサービス種類 OrElse 61 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目06, "提供：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 11 = Me.Intサービス種類 OrElse 61 = Me.Intサービス種類 Then
                Me.対象_個別項目06 = "提供：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Derived from the name: '・職員のみ' marks the kind 12 case passed to Get_12_ServiceCode as a
    ''' flag.
    ''' </summary>
    Public ReadOnly Property 対象_12_介護職員3人() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・職員のみ"), "2.該当", "1.非該当")
        End Get
    End Property

    ''' <summary>
    ''' Derived from the name marker '・部分浴'. Both the kind 12 and kind 62 code lookups read this
    ''' property.
    ''' </summary>
    Public ReadOnly Property 対象_12_清拭又は部分浴() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・部分浴"), "2.該当", "1.非該当")
        End Get
    End Property


    ''' <summary>
    ''' The kind 13 and 63 flags below are all read from the stored name. s_Set対象_13_一日での２回超 and
    ''' Setサービスコード再計算 feed them back into the code lookup, so the stored name must match the current
    ''' code.
    ''' </summary>
    Public ReadOnly Property 対象_13_時間延長() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・長"), "2.該当", "1.非該当")
        End Get
    End Property

    ''' <summary>
    ''' '・複' also matches names containing '・複１' or '・複２', so this is '2.該当' whenever either
    ''' numbered variant is.
    ''' </summary>
    Public ReadOnly Property 対象_13_二人訪問() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・複"), "2.該当", "1.非該当")
        End Get
    End Property

    ''' <summary>
    ''' Narrower test than 対象_13_二人訪問. The code lookups receive both flags separately.
    ''' </summary>
    Public ReadOnly Property 対象_13_二人訪問_複１() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・複１"), "2.該当", "1.非該当")
        End Get
    End Property
    Public ReadOnly Property 対象_13_二人訪問_複２() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・複２"), "2.該当", "1.非該当")
        End Get
    End Property

    ''' <summary>
    ''' Read back from '・２超' in the name. s_Set対象_13_一日での２回超 sets this state by recomputing the code
    ''' rather than by storing a flag.
    ''' </summary>
    Public ReadOnly Property 対象_13_一日での２回超() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・２超"), "2.該当", "1.非該当")
        End Get
    End Property

    ''' <summary>
    ''' Not restricted by kind. It overwrites slot 06 with '２超：' &amp; value, replacing whatever
    ''' another kind's property stored there.
    ''' </summary>
    Public Property 対象_13_強制でリハビリ2超() As String '2009/07/07 通所リハ　のために追加
        Get
            Return Replace(Me.対象_個別項目06, "２超：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目06 = "２超：" & Value
        End Set
    End Property

    ''' <summary>
    ''' 個別項目01 にてコード確定設定される
    ''' </summary>
    ''' <param name="is２回超をセット"></param>
    ''' <remarks></remarks>
    Public Sub s_Set対象_13_一日での２回超(ByVal is２回超をセット As Boolean)
        ' Every flag passed below is read from 対象_サービスコード名称, so an empty stored name is first
        ' filled from the name computed from the code and month.
        If "" = Me.対象_サービスコード名称 Then
            Me.対象_サービスコード名称 = Me.サービスコード名称
        End If

        ' The night test reads the computed サービスコード名称, not the stored name. Its negation is passed
        ' as the fourth argument of the lookup.
        Dim is深夜か夜朝か As Boolean
        If 0 < InStr(Me.サービスコード名称, "夜") OrElse _
           0 < InStr(Me.サービスコード名称, "深") Then
            is深夜か夜朝か = True
        Else
            is深夜か夜朝か = False
        End If

        Dim defaultサービスコード名称 As String = ""
        Dim defaultサービスコード As String = ""
        Dim defaultサービス漢字略称 As String = ""
        ' Only kinds 13 and 63 are recomputed; any other kind leaves through Exit Sub with no
        ' change. The office's 施設区分 comes from the cached office record with 0 as the month
        ' argument.
        If 13 = Me.Intサービス種類 Then
            Ver4対応_サービスコード.Get_13_ServiceCode(Me.対象_13_資格者区分, Me.サービス開始日時, Me.サービス終了日時, Not is深夜か夜朝か _
                                                                    , 2 = fc.ToInt(Me.対象_13_二人訪問, False) _
                                                                    , 2 = fc.ToInt(Me.対象_13_二人訪問_複１, False) _
                                                                    , 2 = fc.ToInt(Me.対象_13_時間延長, False) _
                                                                    , 2 = fc.ToInt(Me.対象_XX_同一建物居住減算, False) _
                                                                    , is２回超をセット _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_サービス事業所).f_Get事象優先_事業所体制_施設区分(Me.Intサービス種類, 0))

        ElseIf 63 = Me.Intサービス種類 Then
            Ver4対応_サービスコード.Get_63_ServiceCode(Me.対象_13_資格者区分, Me.サービス開始日時, Me.サービス終了日時, Not is深夜か夜朝か _
                                                                    , 2 = fc.ToInt(Me.対象_13_二人訪問, False) _
                                                                    , 2 = fc.ToInt(Me.対象_13_二人訪問_複１, False) _
                                                                    , 2 = fc.ToInt(Me.対象_13_時間延長, False) _
                                                                    , 2 = fc.ToInt(Me.対象_XX_同一建物居住減算, False) _
                                                                    , is２回超をセット _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_サービス事業所).f_Get事象優先_事業所体制_施設区分(Me.Intサービス種類, 0))
        Else
            Exit Sub
        End If

        ' A lookup that returns no name fails the assertion. Code and name are replaced together
        ' and only when a code came back, so otherwise the row keeps its previous code and name.
        fc._Assert("" <> defaultサービスコード名称, "訪問看護 サービス名称取得不可(一日で２回超)")
        If "" <> defaultサービスコード Then
            Me.対象_サービスコード = defaultサービスコード
            Me.対象_サービスコード名称 = defaultサービスコード名称
        End If

    End Sub
    ''' <summary>
    ''' Derived from the name marker '・准'.
    ''' </summary>
    Public ReadOnly Property 対象_13_准看護士() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・准"), "2.該当", "1.非該当")
        End Get
    End Property

    ''' <summary>
    ''' Slot 01 with the tag '資格：', not restricted by kind. Kind 76 keeps its own 資格者区分 in slot 13
    ''' under the same tag.
    ''' </summary>
    Public Property 対象_13_資格者区分() As String
        Get
            Return Replace(Me.対象_個別項目01, "資格：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目01 = "資格：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Slot 02 with the tag '夜朝：'. Setサービスコード再計算 passes true to the lookup only when this value is
    ''' not 2 and 対象_13_月１回_緊急時訪問 is non-empty.
    ''' </summary>
    Public Property 対象_13_夜朝_深夜加算() As String
        Get
            Return Replace(Me.対象_個別項目02, "夜朝：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目02 = "夜朝：" & Value
        End Set
    End Property

    ''' <summary>
    ''' Slot 13 with the tag '種別：', for kind 13 only. Other kinds read the en.enumToString text for
    ''' 通常の訪問看護. Setサービスコード再計算 recomputes kind 13 only when this reads as 0.
    ''' f_do指定サービス種類と事業所による週間スケジュール_リスト作成 can skip rows where it reads as 2.
    ''' </summary>
    Public Property 対象_13_サービス種別() As String
        Get
            If 13 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目13, "種別：", "")
            End If
            Return en.enumToString(en.訪問看護_定期巡回用サービス種別.通常の訪問看護, True)
        End Get
        Set(ByVal Value As String)
            If 13 = Me.Intサービス種類 Then
                Me.対象_個別項目13 = "種別：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Plain accessors over the private backing fields. They involve no slot and no kind check.
    ''' </summary>
    Public Property 対象_7X_月１回_緊急時訪問() As String
        Get
            Return m対象_7X_月１回_緊急時訪問
        End Get
        Set(ByVal value As String)
            m対象_7X_月１回_緊急時訪問 = value
        End Set
    End Property
    Public Property 対象_7X_月１回_特別管理() As String
        Get
            Return m対象_7X_月１回_特別管理
        End Get
        Set(ByVal value As String)
            m対象_7X_月１回_特別管理 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 03 with the tag '緊急：', not restricted by kind. 対象_63_月１回_緊急時訪問 uses the same slot and
    ''' tag, so both properties read the same value.
    ''' </summary>
    Public Property 対象_13_月１回_緊急時訪問() As String

        Get
            Return Replace(Me.対象_個別項目03, "緊急：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目03 = "緊急：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Slot 04 with the tag '特別：'. 対象_63_月１回_特別管理 reads the same slot and tag.
    ''' </summary>
    Public Property 対象_13_月１回_特別管理() As String

        Get
            Return Replace(Me.対象_個別項目04, "特別：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目04 = "特別：" & Value
        End Set
    End Property

    ''' <summary>
    ''' Kinds 13, 63, 76 and 77 use slot 07 with the tag '退院：'. 対象_7X_退院時共同指導加算 delegates here, so
    ''' the 7X kinds store the same way. For other kinds the getter returns an empty string and the
    ''' setter does nothing.
    ''' </summary>
    Public Property 対象_13_退院時共同指導加算() As String

        Get
            If 13 = Me.Intサービス種類 OrElse _
               63 = Me.Intサービス種類 OrElse _
               76 = Me.Intサービス種類 OrElse _
               77 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目07, "退院：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 13 = Me.Intサービス種類 OrElse _
           63 = Me.Intサービス種類 OrElse _
           76 = Me.Intサービス種類 OrElse _
           77 = Me.Intサービス種類 Then
                Me.対象_個別項目07 = "退院：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kind 13 only, in slot 08 with the tag '連携：'. The same slot carries '医減：' for 77, '区分：' for
    ''' 76, '療法：' for 16 and '単価：' for 99, and each of those is limited to its own kind.
    ''' </summary>
    Public Property hi() As String

        Get
            If 13 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目08, "連携：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 13 = Me.Intサービス種類 Then
                Me.対象_個別項目08 = "連携：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 09 with the tag '初回：', not restricted by kind. I初回加算用_訪問看護_初回加算 returns this value.
    ''' </summary>
    Public Property 対象_13_初回加算() As String
        Get
            Return Replace(Me.対象_個別項目09, "初回：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目09 = "初回：" & Value
        End Set
    End Property

    ''' <summary>
    ''' Slot 10 with the tag '特別：' for kinds 13, 63, 76 and 77. 対象_63_区分_特別管理 uses the same slot and
    ''' tag without a kind check, and 対象_7X_区分_特別管理 delegates here.
    ''' </summary>
    Public Property 対象_13_区分_特別管理() As String
        Get
            If 13 = Me.Intサービス種類 OrElse _
               63 = Me.Intサービス種類 OrElse _
               76 = Me.Intサービス種類 OrElse _
               77 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目10, "特別：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 13 = Me.Intサービス種類 OrElse _
               63 = Me.Intサービス種類 OrElse _
               76 = Me.Intサービス種類 OrElse _
               77 = Me.Intサービス種類 Then
                Me.対象_個別項目10 = "特別：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' If the text left after removing '出席：' passes IsDate, it is converted. Otherwise the result
    ''' stays New DateTime, which is DateTime.MinValue. The setter writes the date in the 西暦YMD
    ''' format with the tag.
    ''' </summary>
    Public Property 対象_13_介護連携強化加算_出席日() As DateTime
        Get
            Dim ret As New DateTime
            If IsDate(Replace(Me.対象_個別項目11, "出席：", "")) Then
                ret = Replace(Me.対象_個別項目11, "出席：", "")
            End If
            Return ret
        End Get
        Set(ByVal Value As DateTime)
            Me.対象_個別項目11 = "出席：" & fc.d日付関係.西暦YMD(Value)
        End Set
    End Property

    ''' <summary>
    ''' Slot 12 with the tag '指導：' for kinds 13, 63, 76 and 77 in both directions. Other kinds read
    ''' DateTime.MinValue. 対象_7X_退院時共同指導加算_指導日 passes through here.
    ''' </summary>
    Public Property 対象_13_退院時共同指導加算_指導日() As DateTime
        Get
            Dim ret As New DateTime
            If 13 = Me.Intサービス種類 OrElse _
               63 = Me.Intサービス種類 OrElse _
               76 = Me.Intサービス種類 OrElse _
               77 = Me.Intサービス種類 Then
                If IsDate(Replace(Me.対象_個別項目12, "指導：", "")) Then
                    ret = Replace(Me.対象_個別項目12, "指導：", "")
                End If
            End If

            Return ret
        End Get
        Set(ByVal Value As DateTime)
            If 13 = Me.Intサービス種類 OrElse _
               63 = Me.Intサービス種類 OrElse _
               76 = Me.Intサービス種類 OrElse _
               77 = Me.Intサービス種類 Then
                Me.対象_個別項目12 = "指導：" & fc.d日付関係.西暦YMD(Value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' The getter reads slot 15 only for kinds 76 and 77 and otherwise returns DateTime.MinValue.
    ''' </summary>
    Public Property 対象_7X_退院時共同指導加算_指導日2回目() As DateTime
        Get
            Dim ret As New DateTime
            If 76 = Me.Intサービス種類 OrElse _
               77 = Me.Intサービス種類 Then
                If IsDate(Replace(Me.対象_個別項目15, "退２：", "")) Then
                    ret = Replace(Me.対象_個別項目15, "退２：", "")
                End If
            End If

            Return ret
        End Get
        Set(ByVal Value As DateTime)
            ' Unlike the getter, the setter writes slot 15 for any kind.
            Me.対象_個別項目15 = "退２：" & fc.d日付関係.西暦YMD(Value)
        End Set
    End Property
    ''' <summary>
    ''' Kind 14 values use slot 01 'リハ：', slot 02 '退院：' and slot 03 '介護：'. Kind 64 reuses slots 02
    ''' and 03 with the same tags.
    ''' </summary>
    Public Property 対象_14_短期集中() As String
        Get
            Return Replace(Me.対象_個別項目01, "リハ：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目01 = "リハ：" & Value
        End Set
    End Property


    ''' <summary>
    ''' Text in slot 02 that does not pass IsDate after the tag is removed gives DateTime.MinValue.
    ''' </summary>
    Public Property 対象_14_月単位_退院日() As DateTime
        Get
            Dim ret As New DateTime
            If IsDate(Replace(Me.対象_個別項目02, "退院：", "")) Then
                ret = Replace(Me.対象_個別項目02, "退院：", "")
            End If
            Return ret
        End Get
        Set(ByVal Value As DateTime)
            Me.対象_個別項目02 = "退院：" & fc.d日付関係.西暦YMD(Value)
        End Set
    End Property
    Public Property 対象_14_訪問介護連携加算() As String
        Get
            Return Replace(Me.対象_個別項目03, "介護：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目03 = "介護：" & Value
        End Set
    End Property

    ''' <summary>
    ''' The 通所 values use slot 01 '入浴：', slot 02 '栄養：', slot 03 '口腔：', and '機能：' in slot 04 through
    ''' 対象_15_機能訓練. Slots 02 and 03 share their tags with the 6X properties, so those read the same
    ''' values.
    ''' </summary>
    Public Property 対象_通所_入浴() As String
        Get
            Return Replace(Me.対象_個別項目01, "入浴：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目01 = "入浴：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Same slot and tag as 対象_6X_栄養改善.
    ''' </summary>
    Public Property 対象_通所_栄養改善サービス() As String


        Get
            Return Replace(Me.対象_個別項目02, "栄養：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目02 = "栄養：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Same slot and tag as 対象_6X_口腔機能向上.
    ''' </summary>
    Public Property 対象_通所_口腔機能向上() As String
        Get
            Return Replace(Me.対象_個別項目03, "口腔：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目03 = "口腔：" & Value
        End Set
    End Property
    ''' <summary>
    ''' s_再Setサービス事業所体制加算 forces '1.なし' for kinds 15, 72 and 74 when the office's 個別機能訓練 setting is
    ''' below 2.
    ''' </summary>
    Public Property 対象_15_機能訓練() As String

        Get
            Return Replace(Me.対象_個別項目04, "機能：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目04 = "機能：" & Value
        End Set
    End Property

    ''' <summary>
    ''' Any of '・延１', '・延２' or '・延３' in the name gives '2.あり'. Setサービスコード再計算 turns this into the
    ''' flag passed to the 15, 16, 72 and 74 lookups.
    ''' </summary>
    Public ReadOnly Property 対象_通所_日常生活上の世話() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・延１") OrElse 0 < InStr(Me.対象_サービスコード名称, "・延２") OrElse 0 < InStr(Me.対象_サービスコード名称, "・延３"), "2.あり", "1.なし")
        End Get
    End Property

    ''' <summary>
    ''' 通所介護・地域密着型通所介護
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property 対象_通所_大規模事業所減算() As String
        Get
            ' For kind 15, 'Ⅲ' or 'Ⅳ' in the name marks the reduction. For kind 16 it is 'Ⅱ' or
            ' 'Ⅲ'. Every other kind gives '1.非該当'.
            If 15 = fc.ToInt(Me.対象_サービス種類, False) Then
                Return IIf(0 < InStr(Me.対象_サービスコード名称, "Ⅲ") OrElse 0 < InStr(Me.対象_サービスコード名称, "Ⅳ"), "2.該当", "1.非該当")
            ElseIf 16 = fc.ToInt(Me.対象_サービス種類, False) Then
                Return IIf(0 < InStr(Me.対象_サービスコード名称, "Ⅱ") OrElse 0 < InStr(Me.対象_サービスコード名称, "Ⅲ"), "2.該当", "1.非該当")
            Else
                Return "1.非該当"
            End If
        End Get
    End Property


    ''' <summary>
    ''' The kind 16 values use slots 04 to 12 with one tag each. Slot 04 'リハ：' must not be confused
    ''' with kind 14's 'リハ：' in slot 01.
    ''' </summary>
    Public Property 対象_16_リハビリマネジメント() As String


        Get
            Return Replace(Me.対象_個別項目04, "リハ：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目04 = "リハ：" & Value
        End Set
    End Property
    Public Property 対象_16_短期集中リハ() As String


        Get
            Return Replace(Me.対象_個別項目05, "短リ：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目05 = "短リ：" & Value
        End Set
    End Property
    Public Property 対象_16_個別リハ() As String
        Get
            Return Replace(Me.対象_個別項目06, "個リ：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目06 = "個リ：" & Value
        End Set
    End Property
    Public Property 対象_16_認知症短期集中リハ() As String
        Get
            Return Replace(Me.対象_個別項目07, "認リ：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目07 = "認リ：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Kind 16 only, in slot 08 with the tag '療法：'.
    ''' </summary>
    Public Property 対象_16_療法士体制強化() As String
        Get
            If 16 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目08, "療法：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 16 = Me.Intサービス種類 Then
                Me.対象_個別項目08 = "療法：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Slot 09 with the tag '退院：'. Text that fails IsDate gives DateTime.MinValue.
    ''' </summary>
    Public Property 対象_16_月単位_退院日() As DateTime
        Get
            Dim ret As New DateTime
            If IsDate(Replace(Me.対象_個別項目09, "退院：", "")) Then
                ret = Replace(Me.対象_個別項目09, "退院：", "")
            End If
            Return ret
        End Get
        Set(ByVal Value As DateTime)
            Me.対象_個別項目09 = "退院：" & fc.d日付関係.西暦YMD(Value)
        End Set
    End Property
    Public Property 対象_16_月１回_訪問指導() As String
        Get
            Return Replace(Me.対象_個別項目10, "指導：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目10 = "指導：" & Value
        End Set
    End Property
    Public Property 対象_16_重度療養管理加算() As String
        Get
            Return Replace(Me.対象_個別項目11, "重度：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目11 = "重度：" & Value
        End Set
    End Property
    Public Property 対象_16_重度療養加算_摘要_利用者の状態() As String
        Get
            Return Replace(Me.対象_個別項目12, "状態：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目12 = "状態：" & Value
        End Set
    End Property


    ''' <summary>
    ''' Slot 01 without a tag, the same storage as 対象_11_介護内容区分. The value is passed straight to
    ''' Get_61_ServiceCode.
    ''' </summary>
    Public Property 対象_61_予防訪問介護_介護費区分() As String
        Get
            Return Me.対象_個別項目01
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目01 = Value
        End Set
    End Property
    ''' <summary>
    ''' Any name with '・職員' counts, including names containing '・職員のみ'.
    ''' </summary>
    Public ReadOnly Property 対象_62_介護職員２人() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・職員"), "2.該当", "1.非該当")
        End Get
    End Property


    ''' <summary>
    ''' The 63 properties reuse the 13 slots and tags, slot 03 '緊急：', slot 04 '特別：' and slot 10
    ''' '特別：'. Either set of properties therefore reads the same values.
    ''' </summary>
    Public Property 対象_63_月１回_緊急時訪問() As String

        Get
            Return Replace(Me.対象_個別項目03, "緊急：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目03 = "緊急：" & Value
        End Set
    End Property
    Public Property 対象_63_月１回_特別管理() As String
        Get
            Return Replace(Me.対象_個別項目04, "特別：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目04 = "特別：" & Value
        End Set
    End Property

    Public Property 対象_63_区分_特別管理() As String
        Get
            Return Replace(Me.対象_個別項目10, "特別：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目10 = "特別：" & Value
        End Set
    End Property

    ''' <summary>
    ''' Kind 64 uses slot 01 '集中：', slot 02 '退院：' and slot 03 '介護：'.
    ''' </summary>
    Public Property 対象_64_集中リハビリ() As String

        Get
            Return Replace(Me.対象_個別項目01, "集中：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目01 = "集中：" & Value
        End Set
    End Property

    Public Property 対象_64_月単位_退院日() As DateTime
        Get
            Dim ret As New DateTime
            If IsDate(Replace(Me.対象_個別項目02, "退院：", "")) Then
                ret = Replace(Me.対象_個別項目02, "退院：", "")
            End If
            Return ret
        End Get
        Set(ByVal Value As DateTime)
            Me.対象_個別項目02 = "退院：" & fc.d日付関係.西暦YMD(Value)
        End Set
    End Property
    Public Property 対象_64_訪問介護連携加算() As String
        Get
            Return Replace(Me.対象_個別項目03, "介護：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目03 = "介護：" & Value
        End Set
    End Property
    ''' <summary>
    ''' The 6X values use slot 01 '運動：', slot 02 '栄養：', slot 03 '口腔：', slot 04 '評価：' and slot 06
    ''' '選択：'. Kind 65 additionally uses slot 05 '生活：'.
    ''' </summary>
    Public Property 対象_6X_運動器機能() As String

        Get
            Return Replace(Me.対象_個別項目01, "運動：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目01 = "運動：" & Value
        End Set
    End Property
    Public Property 対象_6X_栄養改善() As String

        Get
            Return Replace(Me.対象_個別項目02, "栄養：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目02 = "栄養：" & Value
        End Set
    End Property

    Public Property 対象_6X_口腔機能向上() As String

        Get
            Return Replace(Me.対象_個別項目03, "口腔：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目03 = "口腔：" & Value
        End Set
    End Property
    Public Property 対象_6X_事業所評価() As String
        Get
            Return Replace(Me.対象_個別項目04, "評価：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目04 = "評価：" & Value
        End Set
    End Property

    Public Property 対象_65_生活機能向上グループ活動加算() As String
        Get
            Return Replace(Me.対象_個別項目05, "生活：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目05 = "生活：" & Value
        End Set
    End Property


    ''' <summary>
    ''' s_再Setサービス事業所体制加算 resets this to '1.なし' when a service it depends on is not enabled at the
    ''' office; see the checks there.
    ''' </summary>
    Public Property 対象_6X_選択的サービス複数実施加算() As String
        Get
            Return Replace(Me.対象_個別項目06, "選択：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目06 = "選択：" & Value
        End Set
    End Property

    ''' <summary>
    ''' The text 'Ⅰ' is tested before 'Ⅱ'. A name with neither gives an empty string.
    ''' </summary>
    Public ReadOnly Property 対象_71_夜間訪問_介護費区分() As String
        Get
            If 0 < InStr(Me.対象_サービスコード名称, "夜間訪問介護Ⅰ") Then
                Return "1.（Ⅰ）"
            ElseIf 0 < InStr(Me.対象_サービスコード名称, "夜間訪問介護Ⅱ") Then
                Return "2.（Ⅱ）"
            Else
                Return ""
            End If

        End Get
    End Property

    Public ReadOnly Property 対象_71_夜間訪問_サービス区分() As String
        Get
            ' IIf evaluates every argument, but the first true test still wins, in the order 基本,
            ' 定期, 随時訪問Ⅰ, 随時訪問Ⅱ. A name matching none gives an empty string.
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "基本"), "0.基本", _
                       IIf(0 < InStr(Me.対象_サービスコード名称, "定期"), "3.定期巡回", _
                           IIf(0 < InStr(Me.対象_サービスコード名称, "随時訪問Ⅰ"), "1.随時(Ⅰ)", IIf(0 < InStr(Me.対象_サービスコード名称, "随時訪問Ⅱ"), "2.随時(Ⅱ)", ""))))
        End Get
    End Property

    ''' <summary>
    ''' 夜間訪問 ２４時間通報対応加算
    ''' </summary>
    Public Property 対象_71_夜間訪問_２４時間通報対応加算() As String
        Get
            ' Slot 01 with the tag '２４：'. s_再Setサービス事業所体制加算 sets it to cVal._1なし() when the office
            ' setting is none.
            Return Replace(Me.対象_個別項目01, "２４：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目01 = "２４：" & value
        End Set
    End Property
    ''' <summary>
    ''' 夜間訪問 
    ''' </summary>
    Public Property 対象_71_夜間訪問_市町村独自加算() As Integer
        Get
            ' Stored as '独自：' plus the number in slot 02. The getter parses the rest with
            ' fc.ToInt.
            Return fc.ToInt(Replace(Me.対象_個別項目02, "独自：", ""), False)
        End Get
        Set(ByVal value As Integer)
            Me.対象_個別項目02 = "独自：" & value

        End Set
    End Property


    ''' <summary>
    ''' Only kinds 73, 75 and 77 are tested, using '・過少' or '・少' in the name. Every other kind gives
    ''' an empty string.
    ''' </summary>
    Public ReadOnly Property 対象_7X_小規模多機能_過少サービス減算あり() As String
        Get
            If 73 = Me.Intサービス種類 OrElse 75 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Return IIf(0 < InStr(Me.対象_サービスコード名称, "・過少") OrElse _
                           0 < InStr(Me.対象_サービスコード名称, "・少"), "2.あり", "1.なし")
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Slot 01 with the tag '種別：' for 73, 75, 76 and 77. A first character of '3' marks a period
    ''' schedule. Elsewhere 4 is passed as a flag to the 73 and 75 lookups. For 76 and 77 the number
    ''' itself is passed. 4 and 5 are skipped by the list builder when asked to ignore them, and for
    ''' 76 a value of 5 marks a separate reduction row.
    ''' </summary>
    Public Property 対象_7X_小規模多機能_サービス種別() As String
        Get
            If 73 = Me.Intサービス種類 OrElse 75 = Me.Intサービス種類 OrElse 76 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目01, "種別：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 73 = Me.Intサービス種類 OrElse 75 = Me.Intサービス種類 OrElse 76 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Me.対象_個別項目01 = "種別：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 02 with the tag '初期：' for the same four kinds.
    ''' </summary>
    Public Property 対象_7X_小規模多機能_初期加算() As String
        Get
            If 73 = Me.Intサービス種類 OrElse 75 = Me.Intサービス種類 OrElse 76 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目02, "初期：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 73 = Me.Intサービス種類 OrElse 75 = Me.Intサービス種類 OrElse 76 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Me.対象_個別項目02 = "初期：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' 小規模のみ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property 対象_7X_小規模多機能_事業開始時支援加算() As String
        Get
            ' Slot 03 with the tag '開始：'. Kind 76 is excluded here, unlike 種別 and 初期加算.
            If 73 = Me.Intサービス種類 OrElse 75 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目03, "開始：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)


            If 73 = Me.Intサービス種類 OrElse 75 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Me.対象_個別項目03 = "開始：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 04 with the tag '認知：', for kinds 73 and 77 only.
    ''' </summary>
    Public Property 対象_7X_小規模多機能_認知症加算() As String


        Get
            If 73 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目04, "認知：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 73 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                Me.対象_個別項目04 = "認知：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 05 with the tag '看護：', for kind 73 only. For other kinds the setter ignores the value
    ''' that s_再Setサービス事業所体制加算 assigns.
    ''' </summary>
    Public Property 対象_7X_小規模多機能_看護職員配置加算() As String
        Get
            If 73 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目05, "看護：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 73 = Me.Intサービス種類 Then
                Me.対象_個別項目05 = "看護：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 06 holds '独自：' plus the number for kinds 73, 76 and 77. Any other kind reads 0, and its
    ''' setter call is ignored.
    ''' </summary>
    Public Property 対象_7X_小規模多機能_市町村独自加算() As Integer
        Get
            If 73 = Me.Intサービス種類 OrElse _
               76 = Me.Intサービス種類 OrElse _
               77 = Me.Intサービス種類 Then
                Return fc.ToInt(Replace(Me.対象_個別項目06, "独自：", ""), False)
            End If
            Return 0
        End Get
        Set(ByVal Value As Integer)
            If 73 = Me.Intサービス種類 OrElse _
               76 = Me.Intサービス種類 OrElse _
               77 = Me.Intサービス種類 Then
                Me.対象_個別項目06 = "独自：" & Value
            End If
        End Set
    End Property

    '13と合わせておく　方針を変えるかもしれない

    Public Property 対象_7X_退院時共同指導加算() As String

        Get
            ' The 7X properties delegate to the 13 properties, so kinds 76 and 77 store these
            ' values in the same slots and tags.
            Return 対象_13_退院時共同指導加算
        End Get
        Set(ByVal Value As String)
            対象_13_退院時共同指導加算 = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes through 対象_13_退院時共同指導加算_指導日, which applies the 13, 63, 76 and 77 check.
    ''' </summary>
    Public Property 対象_7X_退院時共同指導加算_指導日() As DateTime
        Get

            Dim ret As DateTime = 対象_13_退院時共同指導加算_指導日
            Return ret
        End Get
        Set(ByVal Value As DateTime)
            Me.対象_13_退院時共同指導加算_指導日 = Value
        End Set
    End Property


    ''' <summary>
    ''' Passes through to 対象_13_区分_特別管理, so the same kind check and slot 10 apply.
    ''' </summary>
    Public Property 対象_7X_区分_特別管理() As String
        Get
            Return 対象_13_区分_特別管理
        End Get
        Set(ByVal Value As String)
            対象_13_区分_特別管理 = Value
        End Set
    End Property

    ''' <summary>
    ''' Kind 77 only, in slot 08 with the tag '医減：'.
    ''' </summary>
    Public Property 対象_7X_複合型サービス_医療訪問看護減算() As String
        Get
            If 77 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目08, "医減：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 77 = Me.Intサービス種類 Then
                Me.対象_個別項目08 = "医減：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Kind 77 only, in slot 09 with the tag '指減：'. Kind 76 uses slot 09 for '通減：'.
    ''' </summary>
    Public Property 対象_77_複合型サービス_訪問看護特別指示減算() As String

        Get
            If 77 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目09, "指減：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 77 = Me.Intサービス種類 Then
                Me.対象_個別項目09 = "指減：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kind 76 only, in slot 09 with the tag '通減：'.
    ''' </summary>
    Public Property 対象_76_訪問介護看護_通所利用減算() As String
        Get
            If 76 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目09, "通減：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 76 = Me.Intサービス種類 Then
                Me.対象_個別項目09 = "通減：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Kind 76 only, in slot 08 with the tag '区分：'. The value is passed first to
    ''' Get_76_ServiceCode.
    ''' </summary>
    Public Property 対象_76_訪問介護看護_訪問介護看護費区分() As String
        Get
            If 76 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目08, "区分：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 76 = Me.Intサービス種類 Then
                Me.対象_個別項目08 = "区分：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Kind 76 keeps its qualification in slot 13, whereas kind 13 keeps it in slot 01, both under
    ''' '資格：'.
    ''' </summary>
    Public Property 対象_76_訪問介護看護_資格者区分() As String
        Get
            If 76 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目13, "資格：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 76 = Me.Intサービス種類 Then
                Me.対象_個別項目13 = "資格：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Boolean is stored as '看サ：2.あり' or '看サ：1.なし'. It reads true when fc.ToInt of the
    ''' remaining text is 2.
    ''' </summary>
    Public Property 対象_76_訪問介護看護_看護サービス() As Boolean
        Get
            If 76 = Me.Intサービス種類 Then
                Return 2 = fc.ToInt(Replace(Me.対象_個別項目14, "看サ：", ""), False)
            End If
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If 76 = Me.Intサービス種類 Then
                Me.対象_個別項目14 = "看サ：" & IIf(Value, "2.あり", "1.なし")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Works from the computed サービスコード名称, while 対象_76_Is訪問看護サービスを行う works from the stored name.
    ''' </summary>
    Public ReadOnly Property 対象_76_施設区分() As String
        Get
            Return c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(Me.サービスコード名称)
        End Get
    End Property


    Public ReadOnly Property 対象_76_Is訪問看護サービスを行う() As Boolean
        Get
            Return c月間DB_データ.f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(Me.対象_サービスコード名称)
        End Get
    End Property

    ''' <summary>
    ''' Plain test for '・准看' in the stored name.
    ''' </summary>
    Public ReadOnly Property 対象_76_准看護師() As Boolean
        Get
            Return (0 < InStr(Me.対象_サービスコード名称, "・准看"))
        End Get
    End Property

    ''' <summary>
    ''' Kinds 31 and 34 test, in order, 歯科医師, 薬剤師, 管理栄養士, 歯科衛生士 and then 看護, and the first match
    ''' wins. A name with none of them gives '1.医師'. Every other kind gives an empty string.
    ''' </summary>
    Public ReadOnly Property 対象_3X_療養管理_資格者区分() As String
        Get
            If 31 = Me.Intサービス種類 OrElse 34 = Me.Intサービス種類 Then
                If 0 < InStr(Me.対象_サービスコード名称, "歯科医師") Then
                    Return "2.歯科医師"
                ElseIf 0 < InStr(Me.対象_サービスコード名称, "薬剤師") Then
                    Return "3.薬剤師"
                ElseIf 0 < InStr(Me.対象_サービスコード名称, "管理栄養士") Then
                    Return "4.管理栄養士"
                ElseIf 0 < InStr(Me.対象_サービスコード名称, "歯科衛生士") Then
                    Return "5.歯科衛生士等"
                ElseIf 0 < InStr(Me.対象_サービスコード名称, "看護") Then
                    Return "6.看護職員"
                End If
                Return "1.医師"
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property 対象_3X_療養管理_指導費区分() As String
        Get
            ' Either 指導Ⅰ or 療養Ⅰ wins over the Ⅱ forms. A name with none of them gives an empty
            ' string.
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "指導Ⅰ") OrElse 0 < InStr(Me.対象_サービスコード名称, "療養Ⅰ"), "1.指導費(Ⅰ)", _
                       IIf(0 < InStr(Me.対象_サービスコード名称, "指導Ⅱ") OrElse 0 < InStr(Me.対象_サービスコード名称, "療養Ⅱ"), "2.指導費(Ⅱ)", ""))
        End Get
    End Property

    Public ReadOnly Property 対象_3X_療養管理_薬学的管理指導() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・特薬"), "2.あり", "1.なし")
        End Get
    End Property

    Public ReadOnly Property 対象_3X_療養管理_准看護師() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・准看"), "2.該当", "1.非該当")
        End Get
    End Property
    ''' <summary>
    ''' Kinds 31 and 34 only. '薬剤師居宅療養Ⅰ' maps to 医療機関 and '薬剤師居宅療養Ⅱ' to 薬局. Anything else gives an
    ''' empty string.
    ''' </summary>
    Public ReadOnly Property 対象_3X_療養管理_医療機関または薬局の薬剤師() As String
        Get
            If 31 = Me.Intサービス種類 OrElse 34 = Me.Intサービス種類 Then
                If 0 < InStr(Me.対象_サービスコード名称, "薬剤師居宅療養Ⅰ") Then
                    Return "1.医療機関"
                ElseIf 0 < InStr(Me.対象_サービスコード名称, "薬剤師居宅療養Ⅱ") Then
                    Return "2.薬局"
                End If
            End If
            Return ""
        End Get
    End Property
    Public ReadOnly Property 対象_3X_療養管理_がん患者() As String
        Get
            If 31 = Me.Intサービス種類 OrElse 34 = Me.Intサービス種類 Then
                ' Both conditions must hold: the name contains 'Ⅱ', and it also contains
                ' full-width '２' or '４'.
                Return IIf(0 < InStr(Me.対象_サービスコード名称, "Ⅱ") AndAlso (0 < InStr(Me.対象_サービスコード名称, "２") OrElse 0 < InStr(Me.対象_サービスコード名称, "４")), "2.該当", "1.非該当")
            End If
            Return ""
        End Get
    End Property

    Public Property 対象_99_保険外コード() As String
        Get
            ' The kind 99 values use slots 01 to 09 under the tags 'Code：', '単位：', '時間：', '重複：',
            ' '他１：' to '他３：', '単価：' and '名称：'. Only 単価 is limited to kind 99.
            Return Replace(Me.対象_個別項目01, "Code：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目01 = "Code：" & value
        End Set
    End Property

    ''' <summary>
    ''' 改めて設定する必要はなし
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property 対象_99_サービス単位() As String
        Get
            ' LoadData_Ado overwrites this from the master data of the kind 99 code on every load.
            Return Replace(Me.対象_個別項目02, "単位：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目02 = "単位：" & value
        End Set
    End Property

    Public Property 対象_99_時間指定区分() As String
        Get
            Return Replace(Me.対象_個別項目03, "時間：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目03 = "時間：" & value
        End Set
    End Property

    Public Property 対象_99_時間重複チェック() As String
        Get
            Return Replace(Me.対象_個別項目04, "重複：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目04 = "重複：" & value
        End Set
    End Property

    Public Property 対象_99_情報1() As String
        Get
            Return Replace(Me.対象_個別項目05, "他１：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目05 = "他１：" & value
        End Set
    End Property
    Public Property 対象_99_情報2() As String
        Get
            Return Replace(Me.対象_個別項目06, "他２：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目06 = "他２：" & value
        End Set
    End Property
    Public Property 対象_99_情報3() As String
        Get
            Return Replace(Me.対象_個別項目07, "他３：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目07 = "他３：" & value
        End Set
    End Property
    Public Property 対象_99_単価() As String
        Get
            If 99 = Me.Intサービス種類 Then
                Return Replace(Me.対象_個別項目08, "単価：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 99 = Me.Intサービス種類 Then
                Me.対象_個別項目08 = "単価：" & Value
            End If
        End Set
    End Property
    Public Property 対象_99_保険外事業所名() As String
        Get
            Return Replace(Me.対象_個別項目09, "名称：", "")
        End Get
        Set(ByVal value As String)
            Me.対象_個別項目09 = "名称：" & value
        End Set
    End Property

    ''' <summary>
    ''' Backed by mIsLoad_Ado, which LoadData_Ado sets.
    ''' </summary>
    Public Property IsLoad() As Boolean
        Set(ByVal Value As Boolean)
            mIsLoad_Ado = Value
        End Set
        Get
            Return mIsLoad_Ado
        End Get
    End Property

    Default Public ReadOnly Property New_PK_居宅週間(ByVal riyosyaSimei As String) As String
        Get
            ' Default property, so instance(name) returns the plan key, '_', and the first eight
            ' characters of the given name. Example: plan key 'P1' and a ten-character name give
            ' 'P1_' plus its first eight characters. SaveData_Ado builds the stored key the same
            ' way and appends six GUID characters.
            Dim ret As String = Me.FK_プラン_メイン & "_" & Mid(riyosyaSimei, 1, 8)
            Return ret
        End Get
    End Property
    ''' <summary>
    ''' Set by Clone to the opposite of the source's load flag.
    ''' </summary>
    Public Property Is新規スケジュール() As Boolean
        Get
            Return mIs新規スケジュール
        End Get
        Set(ByVal value As Boolean)
            mIs新規スケジュール = value


        End Set
    End Property

    Public Property Is選択中() As Boolean
        Get
            Return mIsSelected
        End Get
        Set(ByVal value As Boolean)
            mIsSelected = value

        End Set
    End Property


    Public ReadOnly Property Is通院乗降() As Boolean
        Get
            Dim ret As Boolean = False
            ' And does not short-circuit, so both sides are always evaluated. The result is true
            ' for kind 11 rows whose 介護内容区分 starts with '2'. Such rows keep end equal to start and
            ' skip the end-time comparison in the Equals overloads.
            If 11 = fc.ToInt(Me.対象_サービス種類, False) And "2" = Mid(Me.対象_11_介護内容区分, 1, 1) Then
                ret = True
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property Is小規模多機能_期間あり_スケジュール() As Boolean
        Get
            Dim ret As Boolean = False
            ' True for kinds 73, 75 and 77 whose 種別 text starts with '3'. The kind check mixes
            ' fc.ToInt and Intサービス種類, which give the same number.
            If (73 = fc.ToInt(Me.対象_サービス種類, False) OrElse 75 = fc.ToInt(Me.対象_サービス種類, False) OrElse 77 = Me.Intサービス種類) And _
                "3" = Mid(Me.対象_7X_小規模多機能_サービス種別, 1, 1) Then
                ret = True
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property Is夜間訪問_期間あり_スケジュール() As Boolean
        Get
            Dim ret As Boolean = False
            Dim wIs夜間訪問Satisfaction1 As Boolean = (71 = fc.ToInt(Me.対象_サービス種類, False))
            ' Kind 71 with the exact code text '1111' or '1112' marks a period schedule.
            Dim wIs夜間訪問Satisfaction2 As Boolean = ("1111" = Me.対象_サービスコード OrElse _
                                            "1112" = Me.対象_サービスコード)
            If wIs夜間訪問Satisfaction1 And wIs夜間訪問Satisfaction2 Then
                ret = True
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' True for kind 76 rows whose name contains '利用減算' or whose 種別 reads as 5. It is also true for
    ''' kind 77 rows whose name contains '指示減算'.
    ''' </summary>
    Public ReadOnly Property Is地域密着型_7X_減算独立行() As Boolean
        Get
            '76 利用減算 or '77 指示減算 
            Return ((76 = Me.Intサービス種類 AndAlso (0 < InStr(Me.対象_サービスコード名称, "利用減算") OrElse 5 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False))) OrElse _
                    (77 = Me.Intサービス種類 AndAlso 0 < InStr(Me.対象_サービスコード名称, "指示減算")))
        End Get
    End Property

#Region "サービスコード名称 等をリアルタイムconv"
    ''' <summary>
    ''' 事業所のコードから,独自にclassで管理
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property サービスコード名称() As String
        Get
            ' A row with no code has no name, and the master is not consulted.
            If 対象_サービスコード = "" Then Return ""

            ' The lookup key is the kind number followed by the code; for example, kind '11' with
            ' code '1111' gives '111111'.
            Dim wコード As String = fc.ToInt(Me.対象_サービス種類, False) & Me.対象_サービスコード
            Dim ret As String = ""
            Dim ret単 As Integer
            Dim ret漢 As String = ""

            ' Codes recognised by mAdo_Welnolio as medical visit codes are named from the medical
            ' list. All others are named from the care master for the first day of _対象年月, so the
            ' name can change with the month.
            If mAdo_Welnolio.Is医療訪問看護_サービスコード(Me.対象_サービスコード) Then
                ret = Ver4対応_サービスコード.get医療サービス名称Byコード(Me.対象_サービスコード)
            Else
                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(fc.d日付関係.西暦YM_Int2Date月初(Me._対象年月), wコード, ret, ret単)
            End If
            Return ret

        End Get

    End Property
    Public ReadOnly Property サービス事業所名() As String
        Get
            ' A kind 99 row with its own office name uses that name. Otherwise an empty office key
            ' gives an empty string, and any other key is looked up in the office cache and named
            ' for this kind.
            If 99 = fc.ToInt(Me.対象_サービス種類, False) AndAlso Not "" = Me.対象_99_保険外事業所名 Then
                Return Me.対象_99_保険外事業所名
            ElseIf "" = Me.FK_サービス事業所 Then
                Return ""
            Else
                Dim wObj事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_サービス事業所)
                Return wObj事業所.GetKobetuMeisyo(fc.ToInt(Me.対象_サービス種類, False))
            End If
        End Get
    End Property


    Public ReadOnly Property サービス事業所Tel() As String
        Get
            ' An empty office key gives an empty string without touching the cache.
            If "" = Me.FK_サービス事業所 Then
                Return ""
            Else

                Dim wObj事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_サービス事業所)
                Return wObj事業所.TEL
            End If
        End Get
    End Property

    ''' <summary>
    ''' 対象_99_保険外コード をキーに、保険外_サービス_MSTを参照し、名称をとる
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property 保険外サービス名称() As String
        Get
            ' Kinds other than 99 have no 保険外 name. Kind 99 looks up 対象_99_保険外コード in the cache.
            If Not (99 = Me.Intサービス種類) Then Return ""
            Dim wObj As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(Me.対象_99_保険外コード)
            Return wObj.課金名称
        End Get
    End Property

#End Region


    Public ReadOnly Property aDebugデータ内容() As String
        Get
            ' Builds one line of text: office key, weekday, the start～end times, the first two
            ' characters of the kind, the code, the name in angle brackets, the 種別 in brackets for
            ' kinds 73, 75, 76 and 77, and the plan key.
            Dim ret As String = ""
            ret &= Me.FK_サービス事業所
            ret &= " "
            ret &= Me.対象_曜日
            ret &= " "

            ret &= " " & fc.d日付関係.時間HM(Me.サービス開始日時, False)
            ret &= "～"
            ret &= " " & fc.d日付関係.時間HM(Me.サービス終了日時, False)
            ret &= " "
            ret &= Mid(Me.対象_サービス種類, 1, 2)
            ret &= Me.対象_サービスコード
            ret &= "<" & Me.対象_サービスコード名称 & ">"
            If 73 = Me.Intサービス種類 OrElse 75 = Me.Intサービス種類 OrElse 77 = Me.Intサービス種類 Then
                ret &= "【" & Me.対象_7X_小規模多機能_サービス種別 & "】"
            ElseIf 76 = Me.Intサービス種類 Then
                ret &= "【" & Me.対象_7X_小規模多機能_サービス種別 & "】"

            End If
            ret &= " " & Me.FK_プラン_メイン

            Return ret
        End Get
    End Property

    Public ReadOnly Property a更新キー() As String
        Get
            Return Me.更新キー
        End Get
    End Property

    ''' <summary>
    ''' 割当対象が変わる場合、クリアする
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Clearヘルパーアサイン情報()
        ' Clears all six HA_ fields together, as Setヘルパーアサイン情報 does when it receives Nothing.
        With Me
            .HA_ヘルパー１ｉｄ = ""
            .HA_ヘルパー１氏名 = ""
            .HA_ヘルパー２ｉｄ = ""
            .HA_ヘルパー２氏名 = ""
            .HA_割当メッセージ = ""
            .HA_割当済みフラグ = ""
        End With
    End Sub
    Public Shared Function MakeSQL_週間スケジュール(ByVal iFK_利用者 As String, ByVal i年月 As Integer, ByVal iその他条件 As String) As String
        ' The placeholders are filled as follows: {0} the weekly table, {1} the monthly plan
        ' table, {2} the user key with single quotes doubled, {3} the month, {4} the caller's
        ' condition and {5} the text from AdoMakeSqlWhere for alias W. iその他条件 is inserted as given
        ' right after [ケアプラン_状態], so it must be the rest of that comparison.
        Dim Sql As String = "Select * From [{0}] W Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[PK_プラン_メイン] = W.[FK_プラン_メイン] And M.[FK_利用者] = '{2}' And M.[ケアプラン_対象年月] = '{3}' And [ケアプラン_状態] {4} {5}"
        Dim sql2 As String = String.Format(Sql, _
                                           "T_予定管理_居宅週間", _
                                      "T_予定管理_月単位情報", _
                                       Replace(iFK_利用者, "'", "''"), i年月, _
                                        iその他条件, _
                                        mAdo.AdoMakeSqlWhere("W", True))
        Return sql2

    End Function
#Region "データロード関連"
    Public Sub LoadData_Ado(ByVal adoObj As cAdo)
        Dim c As Type = Me.GetType
        ' Fills the shared field list on first use.
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(c)
        End If

        ' The row is marked as loaded before the fields are read, so Clone of this row later
        ' produces a copy that is not new.
        Me.mIsLoad_Ado = True

        Dim sF As FieldInfo
        For Each sF In mPublicFieldList
            With sF
                ' Each field name is converted with Convertフィールド名 to its column name. The value is
                ' then read with the getter for its type; fields of any other type are skipped.
                Dim v As String = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                If .FieldType.Name = "String" Then
                    .SetValue(Me, adoObj.GetString(v))
                ElseIf .FieldType.Name = "Int32" Then
                    .SetValue(Me, adoObj.GetInt(v))
                ElseIf .FieldType.Name = "DateTime" Then
                    .SetValue(Me, adoObj.GetDate(v))
                End If
            End With
        Next
        ' Kind 99 rows take their unit from the 保険外 master on each load rather than from the
        ' stored slot.
        If 99 = Me.Intサービス種類 Then
            Dim wData As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(Me.対象_99_保険外コード)
            Me.対象_99_サービス単位 = wData.料金計算単位
        End If

        ' Must run after the fields are read. It moves both times onto one fixed day, so later
        ' comparisons depend only on the time of day.
        Me.set開始終了日時()

    End Sub

    Private Sub set開始終了日時()

        ' The start keeps only the time text from 時間HM, appended to the fixed day in this method.
        Dim s As String = fc.d日付関係.時間HM(Me.サービス開始日時, False)
        Me.サービス開始日時 = CDate("2099-01-01 " & s)
        ' A kind 11 row whose 介護内容区分 starts with '2' gets an end equal to its start.
        If 11 = fc.ToInt(Me.対象_サービス種類, False) AndAlso "2" = Mid(Me.対象_11_介護内容区分, 1, 1) Then
            Me.サービス終了日時 = Me.サービス開始日時

        Else
            s = fc.d日付関係.時間HM(Me.サービス終了日時, False)
            Me.サービス終了日時 = CDate("2099-01-01 " & s)
            ' An end earlier than the start is treated as the next day. Example: 22:00 to 06:00
            ' puts the end on the day after the fixed day. DateSerial with day + 1 builds that
            ' next day.
            If Me.サービス開始日時 > Me.サービス終了日時 Then
                Me.サービス終了日時 = CDate(fc.d日付関係.西暦YMD(DateSerial(fc.d日付関係.西暦Y_Int(CDate("2099-01-01")), fc.d日付関係.西暦M_Int(CDate("2099-01-01")), fc.d日付関係.日付D_Int(CDate("2099-01-01")) + 1)) & " " & s)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The listed fields are copied by reflection; the key, flags, medical object and month are
    ''' then handled separately.
    ''' </summary>
    Public Sub Clone(ByRef fromスケジュール As c週間DB_データ)
        Dim c As Type = Me.GetType
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(c)
        End If

        Dim sF As FieldInfo
        For Each sF In mPublicFieldList
            With sF
                ' Copies each listed field's value from the source. Reference-type values are
                ' assigned, not duplicated.
                .SetValue(Me, .GetValue(fromスケジュール))
            End With
        Next
        With Me
            ' The copy always gets a new key, so 週間DBリストのマージ and the database treat it as a
            ' separate row.
            .更新キー = System.Guid.NewGuid.ToString '新しい更新キーを発行'2009.11.27
            .mIsLoad_Ado = fromスケジュール.IsLoad
            .Is新規スケジュール = Not .mIsLoad_Ado
            ' The medical object is rebuilt with its own Clone instead of being shared, so editing
            ' the copy cannot change the source's medical data.
            If fromスケジュール._医療_週間DB_データ IsNot Nothing Then
                ._医療_週間DB_データ = New c医療_週間DB_データ()
                ._医療_週間DB_データ.Clone(fromスケジュール._医療_週間DB_データ)
            End If
            ' _対象年月 is assigned here after the field loop.
            ._対象年月 = fromスケジュール._対象年月
        End With
    End Sub
    Public Sub Clone(ByRef from計画書スケジュール As c週間DB_計画書)
        With from計画書スケジュール
            Me.更新キー = .更新キー
            Me.FK_利用者 = .FK_利用者
            Me.サービス開始日時 = .サービス開始日時
            Me.サービス終了日時 = .サービス終了日時
            Me.対象_曜日 = .対象_曜日
            Me.対象_サービス種類 = .対象_サービス種類
            ' 対象_サービス種類 is assigned before 対象_11_介護内容区分 so that the kind 11 check in that setter
            ' sees the copied kind.
            Me.対象_11_介護内容区分 = .対象_11_介護内容区分
            MsgBox("サービス名称から、３級・２人・事業所加算を求める必要あり") '20080818

        End With
    End Sub

    ''' <summary>
    ''' Two rows match when all of these agree: the end time (unless the target is 通院乗降), the
    ''' weekday (unless is曜日は無視する is set), the kind number, the start time, the code and the office.
    ''' The key and the slots are not compared.
    ''' </summary>
    Public Function Equals_スケジュール一致(ByVal targetData As c週間DB_データ, Optional ByVal is曜日は無視する As Boolean = False) As Boolean
        With targetData
            Dim b As Boolean
            b = True

            ' A 通院乗降 target has its end equal to its start, so its end time is left out of the
            ' match.
            If Not .Is通院乗降 Then
                If fc.d日付関係.時間HM(Me.サービス終了日時, False) <> fc.d日付関係.時間HM(.サービス終了日時, False) Then b = False

            End If

            If Not is曜日は無視する AndAlso Me.対象_曜日 <> .対象_曜日 Then b = False

            Dim sk1 As String = Me.対象_サービスコード
            Dim sk2 As String = .対象_サービスコード
            ' For a kind 15 target, the first character of the codes is ignored by copying it from
            ' the target. Example: '1111' against '2111' becomes '2111' against '2111' and
            ' matches.
            If 15 = fc.ToInt(.対象_サービス種類, False) Then
                sk1 = Mid(sk2, 1, 1) & Mid(sk1, 2)
            End If


            If b _
                AndAlso fc.ToInt(Me.対象_サービス種類, False) = fc.ToInt(.対象_サービス種類, False) _
                AndAlso fc.d日付関係.時間HM(Me.サービス開始日時, False) = fc.d日付関係.時間HM(.サービス開始日時, False) _
                AndAlso sk1 = sk2 _
                AndAlso Me.FK_サービス事業所 = .FK_サービス事業所 _
                Then
                Return True


            End If
        End With
        Return False
    End Function
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="i請求_基本Data"></param>
    ''' <returns></returns>
    ''' <remarks>但し、事業所は自社内フラグを参照しない，・２人時間延長時間で二人合体状態のため</remarks>
    Public Function Equals_スケジュール一致(ByVal i請求_基本Data As c請求_基本, Optional ByVal is曜日は無視する As Boolean = False) As Boolean
        With i請求_基本Data
            Dim b As Boolean
            Dim s2 As String
            '曜日配列
            s2 = ""
            Dim i1 As Integer
            Dim day As String
            For i1 = 1 To 31
                If .日付リスト.サービス日(0, i1) > 0 Then
                    ' Collects the first character of the weekday for every day 1 to 31 flagged in
                    ' 日付リスト, in the month of サービス開始_日時, without duplicates.
                    day = Mid(fc.d日付関係.曜日_String(DateSerial(fc.d日付関係.西暦Y_Int(.サービス開始_日時), fc.d日付関係.西暦M_Int(.サービス開始_日時), i1)), 1, 1)
                    If day <> "" Then
                        If InStr(s2, day) = 0 Then s2 = s2 & day
                    End If
                End If
            Next

            b = True

            ' As in the other overload, a 通院乗降 billing row skips the end-time check.
            If Not .Is通院乗降 Then
                If fc.d日付関係.時間HM(Me.サービス終了日時, False) <> fc.d日付関係.時間HM(.サービス終了_日時, False) Then b = False

            End If

            ' The row's weekday matches when the first character of 対象_曜日 (for example '月' from
            ' '月曜日') occurs among the collected characters.
            If InStr(s2, Mid(Me.対象_曜日, 1, 1)) = 0 Then b = False

            Dim sk1 As String = Me.対象_サービスコード
            Dim sk2 As String = .サービスコード
            ' Same kind 15 rule as the other overload: the first code character is taken from the
            ' billing row.
            If 15 = fc.ToInt(.サービス種類, False) Then
                sk1 = Mid(sk2, 1, 1) & Mid(sk1, 2)
            End If


            If b AndAlso fc.ToInt(Me.対象_サービス種類, False) = fc.ToInt(.サービス種類, False) _
                AndAlso fc.d日付関係.時間HM(Me.サービス開始日時, False) = fc.d日付関係.時間HM(.サービス開始_日時, False) _
                AndAlso sk1 = sk2 _
                AndAlso Me.FK_サービス事業所 = .FK_事業所 _
                Then
                Return True
            End If
        End With
        Return False
    End Function

    ''' <summary>
    ''' スケジュールの更新の有無
    ''' </summary>
    ''' <param name="i比較データ"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsUpdate(ByRef i比較データ As c週間DB_データ) As Boolean
        ' Returns true on the first difference found: in any listed field, in whether a medical
        ' object is attached, or in any medical field except 更新キー.
        Dim c As Type = Me.GetType
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(c)
        End If

        Dim fSrc As FieldInfo
        For Each fSrc In mPublicFieldList
            With fSrc
                ' Null on both sides counts as equal, and null on one side only counts as changed.
                ' Other values are compared by their ToString text.
                If .GetValue(Me) Is Nothing AndAlso .GetValue(i比較データ) Is Nothing Then
                    '更新の可能性低
                ElseIf .GetValue(Me) Is Nothing Then
                    Return True
                ElseIf .GetValue(i比較データ) Is Nothing Then
                    Return True
                ElseIf .GetValue(Me).ToString <> .GetValue(i比較データ).ToString Then
                    Return True
                End If
            End With
        Next
        If Me._医療_週間DB_データ IsNot Nothing AndAlso i比較データ._医療_週間DB_データ Is Nothing Then
            Return True
        ElseIf Me._医療_週間DB_データ Is Nothing AndAlso i比較データ._医療_週間DB_データ IsNot Nothing Then
            Return True
        ElseIf Me._医療_週間DB_データ IsNot Nothing AndAlso i比較データ._医療_週間DB_データ IsNot Nothing Then
            Dim f2 As FieldInfo
            ' Medical fields are compared the same way, skipping the medical 更新キー.
            For Each f2 In c医療_週間DB_データ.MyPublicFieldList
                With f2
                    '更新キー は比較しない
                    If "更新キー" = f2.Name Then Continue For
                    If .GetValue(Me._医療_週間DB_データ) Is Nothing AndAlso .GetValue(i比較データ._医療_週間DB_データ) Is Nothing Then
                        '更新の可能性低
                    ElseIf .GetValue(Me._医療_週間DB_データ) Is Nothing Then
                        Return True
                    ElseIf .GetValue(i比較データ._医療_週間DB_データ) Is Nothing Then
                        Return True
                    ElseIf .GetValue(Me._医療_週間DB_データ).ToString <> .GetValue(i比較データ._医療_週間DB_データ).ToString Then
                        Return True
                    End If
                End With
            Next

        End If

        Return False
    End Function

    ''' <summary>
    ''' Compares only fields whose names start with '対象', plus the medical object. 週間DBリストのマージ uses
    ''' it to decide whether an edited row can keep its original record.
    ''' </summary>
    Private Function is対象XXフィールド更新(ByRef i比較データ As c週間DB_データ) As Boolean
        Dim wSrc As String
        Dim wCompare As String
        Dim fSrc As FieldInfo
        For Each fSrc In mPublicFieldList
            With fSrc
                If "対象" = Mid(fSrc.Name, 1, 2) Then
                    wSrc = ""
                    wCompare = ""
                    ' Null is read as an empty string here, so null and '' compare as equal,
                    ' unlike in IsUpdate.
                    If .GetValue(Me) IsNot Nothing Then wSrc = .GetValue(Me).ToString
                    If .GetValue(i比較データ) IsNot Nothing Then wCompare = .GetValue(i比較データ).ToString
                    ' The kind is compared after fc.ToInt on both sides, so texts with the same
                    ' fc.ToInt result, such as a bare number and the numbered name SaveData_Ado
                    ' writes, count as equal.
                    If "対象_サービス種類" = fSrc.Name Then
                        wSrc = fc.ToInt(wSrc, False)
                        wCompare = fc.ToInt(wCompare, False)
                    End If
                    If wSrc <> wCompare Then
                        Return True
                    End If
                End If
            End With
        Next
        ' Same medical-object rules as IsUpdate, with null again read as an empty string.
        If Me._医療_週間DB_データ IsNot Nothing AndAlso i比較データ._医療_週間DB_データ Is Nothing Then
            Return True
        ElseIf Me._医療_週間DB_データ Is Nothing AndAlso i比較データ._医療_週間DB_データ IsNot Nothing Then
            Return True
        ElseIf Me._医療_週間DB_データ IsNot Nothing AndAlso i比較データ._医療_週間DB_データ IsNot Nothing Then
            Dim f2 As FieldInfo
            For Each f2 In c医療_週間DB_データ.MyPublicFieldList
                With f2
                    '更新キー は比較しない
                    If "更新キー" = f2.Name Then Continue For
                    wSrc = ""
                    wCompare = ""
                    If .GetValue(Me._医療_週間DB_データ) IsNot Nothing Then wSrc = .GetValue(Me._医療_週間DB_データ).ToString
                    If .GetValue(i比較データ._医療_週間DB_データ) IsNot Nothing Then wCompare = .GetValue(i比較データ._医療_週間DB_データ).ToString

                    If wSrc <> wCompare Then
                        Return True
                    End If
                End With
            Next

        End If

        Return False
    End Function


    ''' <summary>
    ''' Reconciles the original rows with rows rebuilt from an edit. Originals that fall on one of
    ''' the new weekdays are either kept or dropped. Originals with no matching weekday are dropped
    ''' if they are the edited reference. Surviving new rows are appended to iOrg週間DBリスト, which the
    ''' caller gets back modified.
    ''' </summary>
    Public Shared Sub 週間DBリストのマージ(ByVal i変更前の参考データ As c週間DB_データ, ByVal i変更後の曜日リスト As List(Of String), ByRef iOrg週間DBリスト As List(Of c週間DB_データ), ByRef iNew週間DBリスト As List(Of c週間DB_データ))
        Dim List削除対象 As New List(Of c週間DB_データ) 'あとで、削除
        Dim Listアップデート対象 As New List(Of c週間DB_データ) '更新対象  更新系はadoにて
        Dim is曜日マッチあり As Boolean
        Dim wOrg週間DB As c週間DB_データ
        For Each wOrg週間DB In iOrg週間DBリスト

            is曜日マッチあり = False
            ' Each pass uses a fresh clone of the reference, so trying different weekdays never
            ' changes i変更前の参考データ itself.
            Dim w参考データ As New c週間DB_データ
            w参考データ.Clone(i変更前の参考データ)

            Dim s As String
            For Each s In i変更後の曜日リスト
                ' Single-character weekdays are widened, so '月' becomes '月曜日' to match the stored
                ' form.
                If s.Length = 1 Then s = s & "曜日"
                w参考データ.対象_曜日 = s

                ' Equals_スケジュール一致 does not compare keys, so the clone's new key does not affect
                ' the match.
                If wOrg週間DB.Equals_スケジュール一致(w参考データ) Then
                    is曜日マッチあり = True
                    Exit For
                End If
            Next

            If is曜日マッチあり Then
                Dim wNew週間DB As c週間DB_データ
                For Each wNew週間DB In iNew週間DBリスト
                    If wNew週間DB.対象_曜日 = wOrg週間DB.対象_曜日 Then

                        ' Same schedule and no change in any 対象 field: the original record stays,
                        ' and the new row is taken out of the insert list. Otherwise the original
                        ' is deleted and the new row is inserted.
                        If wOrg週間DB.Equals_スケジュール一致(wNew週間DB) AndAlso _
                            Not wOrg週間DB.is対象XXフィールド更新(wNew週間DB) Then
                            '更新キーそのものは、残る
                            Listアップデート対象.Add(wNew週間DB)
                        Else
                            '更新キーは、新しいde Insert
                            List削除対象.Add(wOrg週間DB)
                        End If
                        ' Only the first new row on that weekday is considered.
                        Exit For
                    End If
                Next
            Else
                ' An original on none of the new weekdays is deleted only when it is the edited
                ' reference row itself. Other rows of the plan are kept.
                If i変更前の参考データ.更新キー = wOrg週間DB.更新キー Then
                    List削除対象.Add(wOrg週間DB)
                End If
            End If
            '削除は不要だが、更新の場合どうするか..相手の更新キーでの更新となる
        Next

        ' Removals happen after the loops because the lists cannot change while For Each is
        ' walking them.
        For Each wOrgDB As c週間DB_データ In List削除対象
            iOrg週間DBリスト.Remove(wOrgDB)
        Next
        For Each wNewDB As c週間DB_データ In Listアップデート対象
            iNew週間DBリスト.Remove(wNewDB)
        Next
        ' New rows get a blank PK and inherit the plan and user keys from the reference before
        ' being appended. SaveData_Ado later assigns the PK.
        For Each wAddDB As c週間DB_データ In iNew週間DBリスト
            With wAddDB
                .PK_プラン_居宅週間 = ""
                .FK_プラン_メイン = i変更前の参考データ.FK_プラン_メイン
                .FK_利用者 = i変更前の参考データ.FK_利用者
            End With
            iOrg週間DBリスト.Add(wAddDB)
        Next

        Dim wNewDBs1 As c週間DB_データ
        Dim wNewDBs2 As c週間DB_データ

        ' The first surviving new row is the source. Its 中山間 flags, and for kind 11 its 初回加算, are
        ' copied to every row in the merged list with the same kind number and office.
        If 0 < iNew週間DBリスト.Count Then
            wNewDBs1 = iNew週間DBリスト(0)
            Select Case fc.ToInt(wNewDBs1.対象_サービス種類, False)
                Case 11, 12, 13, 14, 15, 16, 17, 61, 62, 63, 64, 65, 66, 67
                    For Each wNewDBs2 In iOrg週間DBリスト
                        With wNewDBs2
                            If fc.ToInt(.対象_サービス種類, False) = fc.ToInt(wNewDBs1.対象_サービス種類, False) AndAlso .FK_サービス事業所 = wNewDBs1.FK_サービス事業所 Then
                                .対象_XX_中山間地域事業所加算 = wNewDBs1.対象_XX_中山間地域事業所加算
                                .対象_XX_中山間地域利用者加算 = wNewDBs1.対象_XX_中山間地域利用者加算
                                If 11 = fc.ToInt(wNewDBs1.対象_サービス種類, False) Then
                                    .対象_11_初回加算 = wNewDBs1.対象_11_初回加算
                                End If

                            End If
                        End With
                    Next

            End Select


        End If


        ' Finally, 通所 rows on the same weekday whose times overlap are reduced until no overlap
        ' remains.
        s_delete週間DBデータ_リストの通所系同日重複スケジュール(iOrg週間DBリスト)

    End Sub

    Public Sub SaveData_Ado(ByVal adoObj As cAdo)
        ' Both keys must be set. The PK built below uses the plan key, and the user key selects
        ' the cached user whose name is used.
        fc._Assert(Me.FK_利用者 <> "", "FK_利用者が未設定")
        fc._Assert(Me.FK_プラン_メイン <> "", "FK_プランメインが未設定")

        ' A new PK is generated on every save: plan key, '_', up to eight characters of the user's
        ' name, '_', and six GUID characters.
        Dim wObjRiyosya As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)

        '週間データの主キーは、マスタープランに対して、一意に時間軸に並んで化られるもの
        Me.PK_プラン_居宅週間 = Me.FK_プラン_メイン & "_" & Mid(wObjRiyosya.simei, 1, 8) & "_" & Mid(System.Guid.NewGuid.ToString, 1, 6)

        ' The kind is rewritten to the numbered name from Getサービス種類名称, with any ':' replaced by
        ' '.'.
        Me.対象_サービス種類 = Replace(c請求_基本.Getサービス種類名称(fc.ToInt(Me.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号つき), ":", ".")
        ' The stored name is refreshed from the code and month, so flags read from it match the
        ' saved code.
        Me.対象_サービスコード名称 = Me.サービスコード名称


        Dim c As Type = Me.GetType
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(c)
        End If

        Dim sF As FieldInfo
        Dim fn As String
        For Each sF In mPublicFieldList
            With sF
                ' Each field is written by type under the column name produced by Convertフィールド名;
                ' fields of other types are not written.
                fn = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                If .FieldType.Name = "String" Then
                    adoObj.SetString(fn, .GetValue(Me))
                ElseIf .FieldType.Name = "Int32" Then
                    adoObj.SetInt(fn, .GetValue(Me))
                ElseIf .FieldType.Name = "DateTime" Then
                    adoObj.SetDate(fn, .GetValue(Me))
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' 計画がパラメータ関連の事業所体制加算になっていないオブジェクトの為、強制的に体制加算に合わせこむ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub s_再Setサービス事業所体制加算(ByVal mainData As c請求_月単位情報)
        ' Brings the office-level add-on fields into line with the office's settings for the
        ' month. Many fields are cleared only when the office setting, read through fc.ToInt, is
        ' below 2; a value of 2 or more leaves the row's choice in place.
        Dim wYyyymm As Integer = mainData.XX_対象年月
        With Me
            Dim wObj事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)
            .対象_XX_介護職員処遇改善加算 = wObj事業所.f_Get事象優先_事業所体制_介護職員処遇改善加算(.Intサービス種類, wYyyymm)
            .対象_XX_サービス提供体制強化加算 = wObj事業所.f_Get事象優先_事業所体制_サービス提供体制加算(.Intサービス種類, wYyyymm)
            .対象_XX_中山間地域事業所加算 = wObj事業所.f_Get事象優先_事業所体制_中山間小規模事業所加算(.Intサービス種類, wYyyymm)
            ' For kind 71, the 24-hour add-on is set to none only when the office has none. The
            ' local add-on is always replaced by the office value, with none mapped through
            ' cVal._1なし().
            If 71 = .Intサービス種類 Then
                If cVal.Isなし(wObj事業所.f_Get事象優先_事業所体制_夜間訪問_２４時間通報対応加算(.Intサービス種類, wYyyymm)) Then
                    .対象_71_夜間訪問_２４時間通報対応加算 = cVal._1なし()
                End If
                If cVal.Isなし(wObj事業所.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.Intサービス種類, wYyyymm)) Then
                    .対象_71_夜間訪問_市町村独自加算 = fc.ToInt(cVal._1なし(), False)
                Else
                    .対象_71_夜間訪問_市町村独自加算 = fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.Intサービス種類, wYyyymm), False)
                End If
            End If
            ' For kinds 73, 75 and 77, 看護職員配置加算 and the local add-on are always replaced by the
            ' office values. 事業開始時支援加算 is only cleared when the office has none.
            If 73 = .Intサービス種類 OrElse 75 = .Intサービス種類 OrElse 77 = .Intサービス種類 Then
                .対象_7X_小規模多機能_看護職員配置加算 = wObj事業所.f_Get事象優先_事業所体制_小規模多機能_看護職員配置加算(.Intサービス種類, wYyyymm)
                If cVal.Isなし(wObj事業所.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(.Intサービス種類, wYyyymm)) Then
                    .対象_7X_小規模多機能_事業開始時支援加算 = cVal._1なし()
                End If
                .対象_7X_小規模多機能_市町村独自加算 = fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.Intサービス種類, wYyyymm), False)

            End If
            ' For kind 76, the local add-on is replaced. The monthly emergency and
            ' special-management fields are blanked when the office setting is below 2.
            If 76 = .Intサービス種類 Then
                '定期巡回の為にあらゆるものが残る場合があるため..
                .対象_7X_小規模多機能_市町村独自加算 = fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.Intサービス種類, wYyyymm), False)

                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_訪問看護_緊急時加算(.Intサービス種類, wYyyymm), False) Then
                Else
                    .対象_7X_月１回_緊急時訪問 = ""
                End If

                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_訪問看護_特別管理加算(.Intサービス種類, wYyyymm), False) Then
                Else
                    .対象_7X_月１回_特別管理 = ""
                    .対象_7X_区分_特別管理 = ""
                End If
            End If

            ' Kinds 65 and 66 get 事業所評価 set to '1.なし' when the office setting is below 2.
            If 65 = .Intサービス種類 OrElse 66 = .Intサービス種類 Then
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_事業所評価加算(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_6X_事業所評価 = "1.なし"
                End If
            End If

            ' Applied to every kind: 若年性認知症利用者受入加算 becomes '1.なし' when the office setting is below
            ' 2.
            If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_若年性認知症利用者受入加算(.Intサービス種類, wYyyymm, False), False) Then
            Else
                .対象_XX_若年性認知症利用者受入加算 = "1.なし"
            End If


            ' Kinds 13 and 63 blank their monthly emergency and special-management slots when the
            ' office setting is below 2.
            If 13 = .Intサービス種類 Then
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_訪問看護_緊急時加算(.Intサービス種類, wYyyymm), False) Then
                Else
                    .対象_13_月１回_緊急時訪問 = ""
                End If

                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_訪問看護_特別管理加算(.Intサービス種類, wYyyymm), False) Then
                Else
                    .対象_13_月１回_特別管理 = ""
                    .対象_13_区分_特別管理 = ""
                End If
            End If

            If 63 = .Intサービス種類 Then
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_訪問看護_緊急時加算(.Intサービス種類, wYyyymm), False) Then
                Else
                    .対象_63_月１回_緊急時訪問 = ""
                End If

                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_訪問看護_特別管理加算(.Intサービス種類, wYyyymm), False) Then
                Else
                    .対象_63_月１回_特別管理 = ""
                    .対象_63_区分_特別管理 = ""
                End If
            End If
            ' For kinds 15, 16, 72 and 74, the 通所 add-ons are cleared one by one when the office
            ' setting is below 2. 機能訓練 is not checked for kind 16.
            If 15 = .Intサービス種類 OrElse 16 = .Intサービス種類 _
                OrElse 72 = .Intサービス種類 OrElse 74 = .Intサービス種類 Then
                If 15 = .Intサービス種類 OrElse 72 = .Intサービス種類 OrElse 74 = .Intサービス種類 Then
                    If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所介護_個別機能訓練体制(.Intサービス種類, wYyyymm, False), False) Then
                    Else
                        .対象_15_機能訓練 = "1.なし"
                    End If

                End If
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_入浴介助体制(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_通所_入浴 = "1.なし"
                End If
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_栄養改善体制(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_通所_栄養改善サービス = "1.なし"
                End If
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_口腔機能改善体制(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_通所_口腔機能向上 = "1.なし"
                End If
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所リハ_認知症短期集中リハビリテーション加算(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_16_認知症短期集中リハ = "1.なし"
                End If

            End If
            ' For kind 65, 生活機能向上グループ活動加算 is set to '1.なし' when the office setting is below 2.
            If 65 = .Intサービス種類 Then
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_介護予防通所介護_生活機能向上グループ活動加算(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_65_生活機能向上グループ活動加算 = "1.なし"
                End If

            End If
            ' For kinds 65 and 66, 運動器機能, 栄養改善 and 口腔機能向上 are each cleared when the matching
            ' office setting is below 2.
            If 65 = .Intサービス種類 OrElse 66 = .Intサービス種類 Then
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_介護予防通所系_運動器機能向上体制(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_6X_運動器機能 = "1.なし"
                End If
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_栄養改善体制(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_6X_栄養改善 = "1.なし"
                End If
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_口腔機能改善体制(.Intサービス種類, wYyyymm, False), False) Then
                Else
                    .対象_6X_口腔機能向上 = "1.なし"
                End If

                '選択的サービス複数実施加算 の選択肢制約対応
                '一方が事業所体制なし =>なし
                If 2 <> fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_介護予防通所系_運動器機能向上体制(.Intサービス種類, wYyyymm, False), False) Then
                    ' 選択的サービス複数実施加算 depends on three office settings. When 運動器 is not 2, the
                    ' choice is cleared unless it reads as 4. When 栄養 is not 2, it is cleared
                    ' unless it reads as 3. When 口腔 is not 2, it is cleared unless it reads as 2.
                    ' Example: 運動器 off with a choice reading 3 becomes '1.なし'.
                    If 4 <> fc.ToInt(.対象_6X_選択的サービス複数実施加算, False) Then
                        .対象_6X_選択的サービス複数実施加算 = "1.なし"
                    End If
                End If
                If 2 <> fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_栄養改善体制(.Intサービス種類, wYyyymm, False), False) Then
                    If 3 <> fc.ToInt(.対象_6X_選択的サービス複数実施加算, False) Then
                        .対象_6X_選択的サービス複数実施加算 = "1.なし"
                    End If
                End If
                If 2 <> fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_口腔機能改善体制(.Intサービス種類, wYyyymm, False), False) Then
                    If 2 <> fc.ToInt(.対象_6X_選択的サービス複数実施加算, False) Then
                        .対象_6X_選択的サービス複数実施加算 = "1.なし"
                    End If
                End If
            End If
        End With

    End Sub
    ''' <summary>
    ''' 事業所変更後に呼び出される事を想定.保険被保険者状態（要支援・要介護度),他の比較的静的な環境に変化がない状態の想定
    ''' </summary>
    ''' <param name="mainData"></param>
    ''' <param name="cr"></param>
    ''' <remarks></remarks>
    Public Sub Setサービスコード再計算(ByVal mainData As c請求_月単位情報, ByVal cr As cCashRiyosya, Optional ByVal is事業所体制加算を強制的に反映する As Boolean = False)
        Dim i上位_サービス種類 As Integer
        Dim wObj保険者 As cCashHokensyo
        Dim iyYYYYMM As Integer

        Dim 減算対象 As Boolean
        Dim 事業所判定 As Boolean

        Dim 介護度 As String
        Dim オプション As String
        Dim defaultサービスコード名称 As String
        Dim defaultサービスコード As String
        Dim defaultサービス漢字略称 As String

        Dim 同一建物居住減算 As String
        Dim サービス提供責任者減算 As String
        Dim 事業所加算 As String
        Dim 人員基準欠如減算指定 As String
        Dim 週間加算_通所_日常生活上の世話 As String
        Dim 自社_FK_事業所 As String

        Dim 定期巡回随時訪問介護看護_施設区分 As String = ""

        Dim 定期巡回随時訪問介護看護_訪問看護サービスを行う As Boolean = False


        With Me

            ' The kind and the month drive every lookup below.
            i上位_サービス種類 = fc.ToInt(.対象_サービス種類, False)

            iyYYYYMM = mainData.XX_対象年月

            ' The care level at the end of the target month is used. When it is empty, the Select
            ' Case below is skipped, so the code and name stay unchanged.
            wObj保険者 = cr.GetHokensyoInf(fc.d日付関係.月末(mainData.XX_対象年月_Date), True, "")
            介護度 = wObj保険者.Yokaigodo

            オプション = ""
            自社_FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i上位_サービス種類)
            If "" = 自社_FK_事業所 Then 自社_FK_事業所 = vbTab


            ' The reduction and add-on texts start from the name-derived properties, so without
            ' the forcing flag the new code keeps the markers already present in the stored name.
            Dim wObj事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)
            '減算
            同一建物居住減算 = .対象_XX_同一建物居住減算
            サービス提供責任者減算 = .対象_11_サービス提供責任者減算
            事業所加算 = .対象_11_事業所加算
            人員基準欠如減算指定 = .対象_XX_減算指定
            週間加算_通所_日常生活上の世話 = .対象_通所_日常生活上の世話
            ' With the flag set, the office settings for the month replace the name-derived
            ' values. 同一建物 becomes '1.なし' below 2. Kinds 11 and 61 take 提供責任者体制, and kind 11 takes
            ' 特定事業所加算. 職員欠員 is set at 2 or more, and 日常生活上の世話 becomes '1.なし' below 2.
            If is事業所体制加算を強制的に反映する Then
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_同一建物に居住する利用者の減算(i上位_サービス種類, iyYYYYMM), False) Then
                Else
                    同一建物居住減算 = "1.なし"
                End If

                If 11 = i上位_サービス種類 OrElse 61 = i上位_サービス種類 Then
                    サービス提供責任者減算 = wObj事業所.f_Get事象優先_事業所体制_訪問介護_サービス提供責任者体制(i上位_サービス種類, iyYYYYMM)
                End If
                If 11 = i上位_サービス種類 Then
                    事業所加算 = wObj事業所.f_Get事象優先_事業所体制_特定事業所加算(i上位_サービス種類, iyYYYYMM)
                End If

                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_職員欠員(i上位_サービス種類, iyYYYYMM), False) Then
                    人員基準欠如減算指定 = "職員欠員"
                Else
                    人員基準欠如減算指定 = ""
                End If
                If 2 <= fc.ToInt(wObj事業所.f_Get事象優先_事業所体制_通所系_時間延長体制(i上位_サービス種類, iyYYYYMM), False) Then
                Else
                    週間加算_通所_日常生活上の世話 = "1.なし"
                End If
            End If

            減算対象 = 2 = fc.ToInt(同一建物居住減算, False)
            事業所判定 = False
            ' 減算対象 turns the 同一建物 text into the Boolean that most lookups receive.
            If "" <> Me.FK_サービス事業所 AndAlso mCashManager.認証適用後のサービス種類別自社FK_事業所List(i上位_サービス種類) = Me.FK_サービス事業所 Then
                事業所判定 = True
            End If
            defaultサービスコード名称 = ""
            defaultサービスコード = ""
            defaultサービス漢字略称 = ""
            ' Each case passes the flags for its kind to the matching Ver4対応_サービスコード lookup, which
            ' returns the name, code and short name through the last arguments.
            If "" <> 介護度 Then
                Select Case i上位_サービス種類

                    Case 11
                        Ver4対応_サービスコード.Get_11_ServiceCode(Me.サービス開始日時 _
                         , Me.対象_11_介護内容区分 _
                         , Me.サービスコード名称 _
                         , Me.対象_11_二人訪問 _
                         , Me.対象_XX_夜朝_深夜加算 _
                         , 事業所加算 _
                         , サービス提供責任者減算 _
                         , 同一建物居住減算 _
                         , defaultサービスコード名称, defaultサービスコード, defaultサービス漢字略称)
                    Case 61
                        Ver4対応_サービスコード.Get_61_ServiceCode(Me.対象_61_予防訪問介護_介護費区分 _
                                                                 , Integer.MinValue _
                                                                 , サービス提供責任者減算 _
                                                                 , 減算対象 _
                                                                 , Me.サービス開始日時 _
                                                                 , Me.サービス終了日時 _
                                                                 , defaultサービスコード名称, defaultサービスコード, defaultサービス漢字略称)

                    Case 12
                        Ver4対応_サービスコード.Get_12_ServiceCode(2 = fc.ToInt(Me.対象_12_清拭又は部分浴, False) _
                                                    , 2 = fc.ToInt(Me.対象_12_介護職員3人, False) _
                                                    , 減算対象 _
                                                    , Me.サービス開始日時 _
                                                    , Me.サービス終了日時 _
                                                    , defaultサービスコード名称, defaultサービスコード, defaultサービス漢字略称)
                    Case 62
                        Ver4対応_サービスコード.Get_62_ServiceCode(2 = fc.ToInt(Me.対象_12_清拭又は部分浴, False) _
                                                    , 2 = fc.ToInt(Me.対象_62_介護職員２人, False) _
                                                    , 減算対象 _
                                                    , Me.サービス開始日時 _
                                                    , Me.サービス終了日時 _
                                                    , defaultサービスコード名称, defaultサービスコード, defaultサービス漢字略称)

                    Case 13
                        ' Kind 13 is recomputed only when 対象_13_サービス種別 reads as 0; other 種別 values
                        ' keep their code.
                        If 0 = fc.ToInt(Me.対象_13_サービス種別, False) Then
                            Ver4対応_サービスコード.Get_13_ServiceCode(Me.対象_13_資格者区分, Me.サービス開始日時, Me.サービス終了日時 _
                                                                    , 2 <> fc.ToInt(Me.対象_13_夜朝_深夜加算, False) AndAlso "" <> Me.対象_13_月１回_緊急時訪問 _
                                                                    , 2 = fc.ToInt(Me.対象_13_二人訪問, False) _
                                                                    , 2 = fc.ToInt(Me.対象_13_二人訪問_複１, False) _
                                                                    , 2 = fc.ToInt(Me.対象_13_時間延長, False) _
                                                                    , 減算対象 _
                                                                    , 2 = fc.ToInt(Me.対象_13_一日での２回超, False) _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_施設区分(i上位_サービス種類, iyYYYYMM))
                        End If

                    Case 63
                        Ver4対応_サービスコード.Get_63_ServiceCode(Me.対象_13_資格者区分, Me.サービス開始日時, Me.サービス終了日時 _
                                                                    , 2 <> fc.ToInt(Me.対象_13_夜朝_深夜加算, False) AndAlso "" <> Me.対象_13_月１回_緊急時訪問 _
                                                                    , 2 = fc.ToInt(Me.対象_13_二人訪問, False) _
                                                                    , 2 = fc.ToInt(Me.対象_13_二人訪問_複１, False) _
                                                                    , 2 = fc.ToInt(Me.対象_13_時間延長, False) _
                                                                    , 減算対象 _
                                                                    , 2 = fc.ToInt(Me.対象_13_一日での２回超, False) _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_施設区分(i上位_サービス種類, iyYYYYMM))

                    Case 14
                        Ver4対応_サービスコード.Get_14_ServiceCode(Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , 減算対象 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_施設区分(i上位_サービス種類, iyYYYYMM))

                    Case 64
                        Ver4対応_サービスコード.Get_64_ServiceCode(Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , 減算対象 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_施設区分(i上位_サービス種類, iyYYYYMM))

                    ' Kind 15 also passes the office's 大規模事業所 setting for the target month.
                    Case 15
                        Ver4対応_サービスコード.Get_15_ServiceCode(人員基準欠如減算指定 _
                                                                    , 2 = fc.ToInt(週間加算_通所_日常生活上の世話, False) _
                                                                    , 介護度 _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_施設区分(i上位_サービス種類, iyYYYYMM) _
                                                                    , wObj事業所.詳細_通所介護_大規模事業所(mainData.XX_対象年月_Date))
                    Case 65
                        Ver4対応_サービスコード.Get_65_ServiceCode(介護度 _
                                                                    , 人員基準欠如減算指定 _
                                                                    , Integer.MinValue _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称)

                    Case 72
                        Ver4対応_サービスコード.Get_72_ServiceCode(人員基準欠如減算指定 _
                                                                    , 2 = fc.ToInt(週間加算_通所_日常生活上の世話, False) _
                                                                    , 介護度 _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_施設区分(i上位_サービス種類, iyYYYYMM))

                    Case 74
                        Ver4対応_サービスコード.Get_74_ServiceCode(人員基準欠如減算指定 _
                                                                   , 2 = fc.ToInt(週間加算_通所_日常生活上の世話, False) _
                                                                   , 介護度 _
                                                                   , Me.サービス開始日時 _
                                                                   , Me.サービス終了日時 _
                                                                   , defaultサービスコード名称 _
                                                                   , defaultサービスコード _
                                                                   , defaultサービス漢字略称 _
                                                                   , wObj事業所.f_Get事象優先_事業所体制_施設区分(i上位_サービス種類, iyYYYYMM))
                    Case 16
                        Ver4対応_サービスコード.Get_16_ServiceCode(人員基準欠如減算指定 _
                                                                    , 2 = fc.ToInt(週間加算_通所_日常生活上の世話, False) _
                                                                    , 介護度 _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_施設区分(i上位_サービス種類, iyYYYYMM) _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_通所リハ_施設区分_病院または老健(i上位_サービス種類, iyYYYYMM))
                    Case 66
                        Ver4対応_サービスコード.Get_66_ServiceCode(介護度 _
                                                                    , 人員基準欠如減算指定 _
                                                                    , Integer.MinValue _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称 _
                                                                    , wObj事業所.f_Get事象優先_事業所体制_通所リハ_施設区分_病院または老健(i上位_サービス種類, iyYYYYMM))
                    Case 71
                        Ver4対応_サービスコード.Get_71_ServiceCode(Me.対象_71_夜間訪問_介護費区分 _
                                                                    , Me.対象_71_夜間訪問_サービス区分 _
                                                                    , Integer.MinValue _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , 減算対象 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称)
                    ' Kind 76 reads its 施設区分 and 訪問看護 flags from the stored name before the
                    ' lookup.
                    Case 76
                        定期巡回随時訪問介護看護_施設区分 = c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(Me.対象_サービスコード名称)
                        定期巡回随時訪問介護看護_訪問看護サービスを行う = c月間DB_データ.f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(Me.対象_サービスコード名称)
                        Ver4対応_サービスコード.Get_76_ServiceCode(Me.対象_76_訪問介護看護_訪問介護看護費区分 _
                                                                    , fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) _
                                                                    , 介護度 _
                                                                    , Me.対象_76_訪問介護看護_資格者区分 _
                                                                    , Integer.MinValue _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称)
                    ' Kinds 73 and 75 pass true when 種別 reads as 4. Kind 77 passes the 種別 number
                    ' itself.
                    Case 73
                        Ver4対応_サービスコード.Get_73_ServiceCode(4 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) _
                                                                    , 介護度 _
                                                                    , 人員基準欠如減算指定 _
                                                                    , Integer.MinValue _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , 2 = fc.ToInt(Me.対象_7X_小規模多機能_過少サービス減算あり, False) _
                                                                    , 減算対象 _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称)
                    Case 75
                        Ver4対応_サービスコード.Get_75_ServiceCode(4 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) _
                                                                   , 介護度 _
                                                                   , 人員基準欠如減算指定 _
                                                                   , Integer.MinValue _
                                                                   , Me.サービス開始日時 _
                                                                   , Me.サービス終了日時 _
                                                                   , 2 = fc.ToInt(Me.対象_7X_小規模多機能_過少サービス減算あり, False) _
                                                                   , 減算対象 _
                                                                   , defaultサービスコード名称 _
                                                                   , defaultサービスコード _
                                                                   , defaultサービス漢字略称)
                    Case 77
                        Ver4対応_サービスコード.Get_77_ServiceCode(fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) _
                                                                    , 介護度 _
                                                                    , 人員基準欠如減算指定 _
                                                                    , Integer.MinValue _
                                                                    , Me.サービス開始日時 _
                                                                    , Me.サービス終了日時 _
                                                                    , 2 = fc.ToInt(Me.対象_7X_小規模多機能_過少サービス減算あり, False) _
                                                                    , defaultサービスコード名称 _
                                                                    , defaultサービスコード _
                                                                    , defaultサービス漢字略称)

                End Select
            End If


            ' The code and name are replaced together and only when a lookup returned a code.
            ' Kinds without a case, and rows with no care level, keep their code.
            If "" <> defaultサービスコード Then
                Me.対象_サービスコード = defaultサービスコード
                Me.対象_サービスコード名称 = defaultサービスコード名称
            End If

            ' Kind 99 rows whose 保険外 code has no charge code registered show a message with the
            ' weekday and times; the row itself is not changed.
            If 99 = fc.ToInt(Me.対象_サービス種類, False) Then
                Dim wObj As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(Me.対象_99_保険外コード)
                If "" = wObj.課金コード Then

                    Dim s As String = fc.d日付関係.時間HM(Me.サービス開始日時, False) & " ～ " & fc.d日付関係.時間HM(Me.サービス終了日時, False)
                    MsgBox("週間スケジュールの保険外サービス(" & Me.対象_99_保険外コード & ")が登録されていません。" & vbCr & "スケジュール内容：" & Me.対象_曜日 & " " & s)
                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' ヘルパーアサイン情報の書き込みと抹消
    ''' </summary>
    ''' <param name="i設定用_週間スケジュール"></param>
    ''' <remarks></remarks>
    Public Sub Setヘルパーアサイン情報(ByVal i設定用_週間スケジュール As c週間DB_データ)
        ' Nothing clears all six HA_ fields, as Clearヘルパーアサイン情報 does; otherwise all six are copied
        ' from the given row.
        With Me
            If i設定用_週間スケジュール Is Nothing Then
                .HA_ヘルパー１ｉｄ = ""
                .HA_ヘルパー１氏名 = ""
                .HA_ヘルパー２ｉｄ = ""
                .HA_ヘルパー２氏名 = ""
                .HA_割当メッセージ = ""
                .HA_割当済みフラグ = ""
            Else
                .HA_ヘルパー１ｉｄ = i設定用_週間スケジュール.HA_ヘルパー１ｉｄ
                .HA_ヘルパー１氏名 = i設定用_週間スケジュール.HA_ヘルパー１氏名
                .HA_ヘルパー２ｉｄ = i設定用_週間スケジュール.HA_ヘルパー２ｉｄ
                .HA_ヘルパー２氏名 = i設定用_週間スケジュール.HA_ヘルパー２氏名
                .HA_割当メッセージ = i設定用_週間スケジュール.HA_割当メッセージ
                .HA_割当済みフラグ = i設定用_週間スケジュール.HA_割当済みフラグ
            End If
        End With
    End Sub


    Public Sub DebugLoadData(ByVal iFK_Riyosya As String, ByVal iYYYYMM As String, ByVal iSyurui As Int32)
        Dim ado2 As cAdo = fc.AdoObj_Seq
        ' Selects monthly rows whose plan key starts with '<user>_<yyyymm>_' and whose kind starts
        ' with the given number, with quotes doubled in both texts.
        Dim where As String = String.Format("[FK_プラン_メイン] Like '{0}_{1}_%' And [対象_サービス種類] Like '{2}%'", Replace(iFK_Riyosya, "'", "''"), Replace(iYYYYMM, "'", "''"), iSyurui)
        ado2.GetRs_SelectAll("T_予定管理_居宅月間", where, "")

        ' Each row is loaded into this instance, so its times are normalised by set開始終了日時 before
        ' being printed.
        While Not ado2.EOF
            Me.LoadData_Ado(ado2)

            Dim sF As FieldInfo
            Dim fn As String

            For Each sF In mPublicFieldList
                With sF
                    fn = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                    ' Prints each field as an assignment line to Debug output. Int32 fields that
                    ' mAdo.isNullInt reports as null are skipped; DateTime fields are wrapped in
                    ' cdate and other fields in quotes.
                    If .FieldType.Name = "Int32" Then
                        If Not mAdo.isNullInt(.GetValue(Me)) Then
                            Debug.WriteLine(String.Format(" .{0} = {1}", fn, .GetValue(Me)))
                        End If
                    ElseIf .FieldType.Name = "DateTime" Then
                        Debug.WriteLine(String.Format(" .{0} = cdate(""{1}"")", fn, .GetValue(Me)))
                    Else
                        Debug.WriteLine(String.Format(" .{0} = ""{1}""", fn, .GetValue(Me)))

                    End If
                End With
            Next
            ado2.MoveNext()
        End While


    End Sub


#End Region


#Region "週間長クラスから、項目で"
    ''' <summary>
    ''' 同一事業所で同じ資格区分即ち同じ事業所の同じ資格を持つ看護師はほとんど１人。例外はある
    ''' </summary>
    ''' <param name="iデフォルト_資格者区分">資格者区分の既定値</param>
    ''' <param name="iFK_事業所">対象の事業所</param>
    ''' <param name="i週間DBリスト">他資格情報を参照する為の週間スケジュール一覧</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get76_訪問介護看護_准看護師情報(ByVal iデフォルト_資格者区分 As String _
                                                   , ByVal iFK_事業所 As String _
                                                   , ByVal i週間DBリスト As List(Of c週間DB_データ)) As String
        '月間データのリストを生成
        Dim listA As New List(Of c月間DB_データ)
        ' Builds c月間DB_データ objects holding only the kind, code, name, office and 76 qualification,
        ' then lets c月間DB_データ decide the result.
        For Each wData As c週間DB_データ In i週間DBリスト
            Dim wDataA As New c月間DB_データ()
            wDataA.対象_サービス種類 = wData.対象_サービス種類
            wDataA.対象_サービスコード = wData.対象_サービスコード
            wDataA.対象_サービスコード名称 = wData.対象_サービスコード名称
            wDataA.FK_サービス事業所 = wData.FK_サービス事業所
            wDataA.対象_76_訪問介護看護_資格者区分 = wData.対象_76_訪問介護看護_資格者区分
            listA.Add(wDataA)
        Next

        Return c月間DB_データ.f_Get76_訪問介護看護_准看護師情報(iデフォルト_資格者区分, iFK_事業所, listA)

    End Function

    ''' <summary>
    ''' 同一の時間スロットで存在する、かつ通所系のスケジュールは削除する.やむを得ないが、後々検討課題 2009/04/08
    ''' </summary>
    ''' <param name="ioリスト"></param>
    ''' <remarks></remarks>
    Private Shared Sub s_delete週間DBデータ_リストの通所系同日重複スケジュール(ByVal ioリスト As List(Of c週間DB_データ))
        ' Repeats until a full pass finds nothing to delete. Each pass removes at least one row,
        ' so the loop ends.
        Dim listDelete As New List(Of c週間DB_データ)
        Dim for1 As cFor(Of c週間DB_データ)
        Dim s開始 As DateTime
        Dim s終了 As DateTime
        Dim d開始 As DateTime
        Dim d終了 As DateTime
        Dim i2 As Integer
        Do
            listDelete.Clear()
            ' Walks the list in the order cFor gives for 最後から. The first 通所 row found to overlap
            ' others keeps its place, and the rows it overlaps are removed.
            for1 = New cFor(Of c週間DB_データ)(ioリスト, cFor(Of c週間DB_データ).en処理順.最後から)
            For Each wData1 As c週間DB_データ In for1


                If Not wData1.Is通所系スケジュール Then
                Else
                    For Each wData2 As c週間DB_データ In ioリスト


                        ' wData1.Equals(wData2) is reference identity here, since this class does
                        ' not override Equals. It stops a row from being compared with itself.
                        If Not wData2.Is通所系スケジュール Then
                        ElseIf wData1.Equals(wData2) Then
                        ElseIf wData1.対象_曜日 <> wData2.対象_曜日 Then
                        Else
                            ' Both rows are moved onto one fixed day so that only the time of day
                            ' is compared. Example: 09:00–12:00 and 10:00–15:00 on the same
                            ' weekday overlap.
                            s開始 = "2001/01/01 " & fc.d日付関係.時間HM(wData1.サービス開始日時, False)
                            s終了 = "2001/01/01 " & fc.d日付関係.時間HM(wData1.サービス終了日時, False)
                            d開始 = "2001/01/01 " & fc.d日付関係.時間HM(wData2.サービス開始日時, False)
                            d終了 = "2001/01/01 " & fc.d日付関係.時間HM(wData2.サービス終了日時, False)
                            If fc.d日付関係.Isお互いの期間が重なっている(s開始, s終了, d開始, d終了, True) Then
                                listDelete.Add(wData2)

                            End If
                        End If
                    Next
                    ' Stops at the first row that has overlaps. The deletions are applied and the
                    ' scan restarts on the shortened list.
                    If 0 < listDelete.Count Then

                        Exit For
                    End If
                End If
            Next
            If 0 < listDelete.Count Then
                For i2 = 0 To listDelete.Count - 1

                    ioリスト.Remove(listDelete(i2))
                Next
            End If

        Loop While 0 < listDelete.Count


    End Sub

    Public ReadOnly Property Is通所系スケジュール() As Boolean
        Get
            ' Kind 99 uses the 保険外 master's display flag for that code. Other kinds ask
            ' c請求_基本.Is通所系OrNot for the kind number.
            If 99 = Me.Intサービス種類 Then
                Dim wObj As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(Me.対象_99_保険外コード)
                Return wObj.通所日付別で表示対象とする
            Else
                Return c請求_基本.Is通所系OrNot(Me.Intサービス種類)

            End If
        End Get
    End Property
#End Region

#Region "初回加算"
    Public ReadOnly Property I初回加算用_訪問介護_初回加算() As String Implements I介護スケジュール_初回加算.I初回加算用_訪問介護_初回加算
        Get
            Return Me.対象_11_初回加算
        End Get
    End Property

    Public ReadOnly Property I初回加算用_訪問看護_初回加算() As String Implements I介護スケジュール_初回加算.I初回加算用_訪問看護_初回加算
        Get
            Return Me.対象_13_初回加算
        End Get
    End Property

    Public ReadOnly Property I初回加算用_FK_サービス事業所() As String Implements I介護スケジュール_初回加算.I初回加算用_FK_サービス事業所
        Get
            Return Me.FK_サービス事業所
        End Get
    End Property

    Public ReadOnly Property I初回加算用_対象_サービス種類() As String Implements I介護スケジュール_初回加算.I初回加算用_対象_サービス種類
        Get
            Return Me.対象_サービス種類
        End Get
    End Property

    ''' <summary>
    ''' Kinds 11 and 61 return the 訪問介護 value, which is read from slot 03. Kinds 13 and 63 return
    ''' the 訪問看護 value, which is read from slot 09.
    ''' </summary>
    Public Function I初回加算用_get初回加算_値_byサービス番号(ByVal serviceNo As Integer) As String Implements I介護スケジュール_初回加算.I初回加算用_get初回加算_値_byサービス番号
        Select Case serviceNo
            Case 11, 61
                Return Me.I初回加算用_訪問介護_初回加算
            Case 13, 63
                Return Me.I初回加算用_訪問看護_初回加算
            Case Else
                ' Any other kind number is rejected with ArgumentException.
                Throw New System.ArgumentException("訪問介護,訪問看護以外のサービス番号が渡されています。")
        End Select
    End Function

    Public Shared Function f_do指定サービス種類と事業所による週間スケジュール_リスト作成(ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) _
                                                                                           , ByVal iサービス種類 As Integer _
                                                                                           , ByVal iFK_事業所 As String _
                                                                                           , ByVal is初期加算や減算データは無視する As Boolean _
                                                                                           , Optional ByVal iFK_利用者 As String = "") As List(Of c週間DB_データ)
        Dim ret As New List(Of c週間DB_データ)
        ' A non-positive kind, an empty office key or a Nothing list returns an empty list.
        ' Matching rows are returned in input order as the same objects, not copies.
        If 0 >= iサービス種類 OrElse "" = iFK_事業所 OrElse _
        i週間スケジュール_リスト Is Nothing Then Return ret
        '前提として、生成の順番は週間カレンダーの過去データリスト生成順に並んでいるべき事
        For Each wData As c週間DB_データ In i週間スケジュール_リスト

            If iサービス種類 = wData.Intサービス種類 AndAlso iFK_事業所 = wData.FK_サービス事業所 Then

                ' An empty iFK_利用者 accepts every user.
                If ("" = iFK_利用者 OrElse iFK_利用者 = wData.FK_利用者) Then
                    ' With the ignore flag set, these rows are left out: kinds 73, 75, 76 and 77
                    ' whose 種別 reads as 4 or 5, and kind 13 rows whose サービス種別 reads as 2.
                    If is初期加算や減算データは無視する Then
                        If 73 = wData.Intサービス種類 OrElse 75 = wData.Intサービス種類 OrElse 77 = wData.Intサービス種類 Then
                            If 4 = fc.ToInt(wData.対象_7X_小規模多機能_サービス種別, False) OrElse 5 = fc.ToInt(wData.対象_7X_小規模多機能_サービス種別, False) Then
                                Continue For
                            End If
                        End If

                        If 76 = wData.Intサービス種類 AndAlso (4 = fc.ToInt(wData.対象_7X_小規模多機能_サービス種別, False) OrElse 5 = fc.ToInt(wData.対象_7X_小規模多機能_サービス種別, False)) Then
                            Continue For
                        End If
                        If 13 = wData.Intサービス種類 AndAlso 2 = fc.ToInt(wData.対象_13_サービス種別, False) Then
                            Continue For
                        End If
                    End If
                    ret.Add(wData)
                End If
            End If

        Next
        Return ret
    End Function
    ''' <summary>
    ''' One entry per office key and kind text. The two flags accumulate by OR as Add meets more
    ''' rows.
    ''' </summary>
    Private Class 中山間XX加算_データ
        Public FK_事業所 As String
        Public サービス種類 As String
        Public Is事業所加算あり As Boolean
        Public Is利用者加算あり As Boolean
        Public Shared Sub Add(ByVal ioリスト As List(Of c週間DB_データ.中山間XX加算_データ), ByVal iFK_事業所 As String, ByVal iサービス種類 As String, ByVal is事業所加算 As Boolean, ByVal is利用者加算 As Boolean)
            ' Rows with neither flag create or change nothing. This is why Find returns Nothing
            ' for groups without any flag.
            If Not is事業所加算 AndAlso Not is利用者加算 Then Exit Sub
            Dim wData As c週間DB_データ.中山間XX加算_データ
            ' An existing entry only gains flags here and never loses one.
            For Each wData In ioリスト
                If wData.FK_事業所 = iFK_事業所 AndAlso wData.サービス種類 = iサービス種類 Then
                    If is事業所加算 Then wData.Is事業所加算あり = True
                    If is利用者加算 Then wData.Is利用者加算あり = True
                    Exit Sub
                End If
            Next
            ' First flagged row for this pair: a new entry starts with that row's flags.
            wData = New c週間DB_データ.中山間XX加算_データ()
            wData.FK_事業所 = iFK_事業所
            wData.サービス種類 = iサービス種類
            wData.Is事業所加算あり = is事業所加算
            wData.Is利用者加算あり = is利用者加算
            ioリスト.Add(wData)

        End Sub

        ''' <summary>
        ''' Linear search that returns the first entry with the same office key and kind text, or
        ''' Nothing.
        ''' </summary>
        Public Shared Function Find(ByVal ioリスト As List(Of c週間DB_データ.中山間XX加算_データ), ByVal iFk_事業所 As String, ByVal iサービス種類 As String) As c週間DB_データ.中山間XX加算_データ
            Dim wData As c週間DB_データ.中山間XX加算_データ
            For Each wData In ioリスト
                If wData.FK_事業所 = iFk_事業所 AndAlso wData.サービス種類 = iサービス種類 Then
                    Return wData
                End If
            Next
            Return Nothing
        End Function
    End Class

#End Region


End Class

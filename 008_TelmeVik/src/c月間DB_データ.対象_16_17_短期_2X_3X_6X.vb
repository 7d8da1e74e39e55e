' Exposes per-service-type billing fields of a monthly record that are stored in shared generic
' text slots (対象_個別項目01 to 12). Each slot holds a labelled string of the form "label：value".
' Getters strip the label with Replace and setters prepend it again. Many accessors first check
' Intサービス種類(). When the type does not apply, the getter returns "" or "1.非該当" and the setter
' silently does nothing. One slot carries different labels for different service types, so only
' the property that matches the record's type reads meaningful data. The read-only properties
' instead derive classification codes by searching for substrings in 対象_サービスコード名称. Option Strict
' Off is what lets the Object returned by IIf convert to String in those properties.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class c月間DB_データ
    Implements System.IComparable
    Implements I介護スケジュール_初回加算

    ''' <summary>
    ''' Type 16 only: slot 12 carries the "状態：" label. For any other type the getter returns "" and
    ''' the setter leaves the slot untouched.
    ''' </summary>
    Public Property 対象_16_重度療養加算_摘要_利用者の状態() As String
        Get
            If 16 = Intサービス種類() Then
                ' InStr is 1-based and returns 0 when the label is absent, so an empty or
                ' unlabelled slot yields "" rather than its raw text.
                If 0 < InStr(対象_個別項目12, "状態：") Then
                    ' Replace removes every occurrence of the label, not just the leading one.
                    Return Replace(対象_個別項目12, "状態：", "")
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 16 = Intサービス種類() Then
                対象_個別項目12 = "状態：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Has no type check, and slot 01 also holds other labels such as "送迎：", "集中：" and "運動：". When
    ''' "種類：" is absent, Replace returns the slot unchanged, so another property's labelled text
    ''' comes back as is.
    ''' </summary>
    Public Property 対象_17_貸与品の種類() As String
        Get
            Return Replace(対象_個別項目01, "種類：", "")
        End Get
        Set(Value As String)
            対象_個別項目01 = "種類：" & Value
        End Set
    End Property
    Public Property 対象_17_商品コード() As String
        Get
            Return Replace(対象_個別項目02, "商品：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目02 = "商品：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as text, for example "価格：1200". Replace leaves "1200", which Is数値 accepts, so the
    ''' getter returns 1200. Any text that is not numeric returns Integer.MinValue.
    ''' </summary>
    Public Property 対象_17_貸与品の価格() As Integer
        Get
            Dim s As String = Replace(対象_個別項目03, "価格：", "")
            ' The two True arguments are passed as they stand. Only a string that Is数値 accepts
            ' reaches ToInt.
            If s文字関係.Is数値(s, True, True) Then
                Return ToInt(s, False)
            Else
                ' Integer.MinValue is the "no value" result that callers of these integer
                ' properties receive.
                Return Integer.MinValue
            End If
        End Get
        Set(Value As Integer)
            対象_個別項目03 = ""
            Dim s As String = "価格："
            ' The slot is cleared first. It stays empty when isNullInt reports Value as null, so
            ' no bare label is left behind.
            If isNullInt(Value) = False Then
                対象_個別項目03 = s & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same text-to-integer scheme as the price, in slot 04 with the "連番：" label. For example,
    ''' "連番：3" yields 3.
    ''' </summary>
    Public Property 対象_17_連番() As Integer
        Get
            Dim s As String = Replace(対象_個別項目04, "連番：", "")
            If s文字関係.Is数値(s, True, True) Then
                Return ToInt(s, False)
            Else
                Return Integer.MinValue
            End If
        End Get
        Set(Value As Integer)
            対象_個別項目04 = ""
            Dim s As String = "連番："
            If isNullInt(Value) = False Then
                対象_個別項目04 = s & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same scheme in slot 05 with the "運搬：" label.
    ''' </summary>
    Public Property 課金_17_運搬費() As Integer
        Get
            Dim s As String = Replace(対象_個別項目05, "運搬：", "")
            If s文字関係.Is数値(s, True, True) Then
                Return ToInt(s, False)
            Else
                Return Integer.MinValue
            End If
        End Get
        Set(Value As Integer)
            対象_個別項目05 = ""
            Dim s As String = "運搬："
            If isNullInt(Value) = False Then
                対象_個別項目05 = s & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' The stored code is the key that the product-name getter passes to mCashManager.
    ''' </summary>
    Public Property 対象_17_登録コード() As String
        Get
            Return Replace(対象_個別項目06, "登録：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目06 = "登録：" & Value
        End Set
    End Property
    ''' <summary>
    ''' The getter does not read slot 07. It looks up the product name through 対象_17_登録コード, while
    ''' the setter writes slot 07 only. A value that is set is therefore not what the getter
    ''' returns.
    ''' </summary>
    Public Property 対象_17_商品名() As String
        Get
            ' Records that Is福祉用具 rejects skip the cache lookup entirely and get "".
            If Is福祉用具() = False Then
                Return ""
            End If
            Dim d As cデータ_登録_用具貸与 = mCashManager.Get用具貸与情報(対象_17_登録コード())
            Return d.商品名
        End Get
        Set(Value As String)
            対象_個別項目07 = "品名：" & s文字関係.Mid_半角文字数指定(Value, 44, False)
        End Set
    End Property
    ''' <summary>
    ''' Derives the residence category from the service code name. Types 21/24 use the capitals Ⅰ/Ⅱ
    ''' with "ユ短" marking unit care, 22/25 use ⅰ to ⅳ with "ユ老", and 23/26 use ⅰ/ⅱ with "予ユ" or
    ''' "ユ型". A name that matches none of these returns "".
    ''' </summary>
    Public ReadOnly Property 対象_短期_居住の種類() As String
        Get
            Dim service As String
            Dim sv_int As Integer = ToInt(対象_サービス種類, False)
            service = 対象_サービスコード名称
            ' A numeral is matched anywhere in the name. Because Ⅰ is tested before Ⅱ, a name
            ' containing both gets Ⅰ's result. For example, a type 21 name with "Ⅱ" and no "ユ短"
            ' gives "2.多床室".
            If 21 = sv_int OrElse 24 = sv_int Then
                If 0 < InStr(service, "Ⅰ") AndAlso 0 = InStr(service, "ユ短") Then
                    Return "1.従来型個室"
                ElseIf 0 < InStr(service, "Ⅱ") AndAlso 0 = InStr(service, "ユ短") Then 'ⅢはⅠ.従来型個室とする
                    Return "2.多床室"
                ElseIf 0 < InStr(service, "Ⅰ") AndAlso 0 < InStr(service, "ユ短") Then
                    Return "3.ユニット型個室"
                ElseIf 0 < InStr(service, "Ⅱ") AndAlso 0 < InStr(service, "ユ短") Then '"ユ短Ⅲ"はⅠ.ユニット型個室とする
                    Return "4.ユニット型準個室"
                End If
            ElseIf 22 = sv_int OrElse 25 = sv_int Then
                ' ⅰ/ⅱ map to the single-room results and ⅲ/ⅳ to the shared or semi-private
                ' results, split by whether "ユ老" is present. The four Ifs are mutually exclusive
                ' only through the ユ老 test.
                If 0 < InStr(service, "ⅰ") OrElse 0 < InStr(service, "ⅱ") Then
                    If 0 = InStr(service, "ユ老") Then
                        Return "1.従来型個室"
                    End If
                End If
                If 0 < InStr(service, "ⅲ") OrElse 0 < InStr(service, "ⅳ") Then
                    If 0 = InStr(service, "ユ老") Then
                        Return "2.多床室"
                    End If
                End If
                If 0 < InStr(service, "ⅰ") OrElse 0 < InStr(service, "ⅱ") Then
                    If 0 < InStr(service, "ユ老") Then
                        Return "3.ユニット型個室"
                    End If
                End If
                If 0 < InStr(service, "ⅲ") OrElse 0 < InStr(service, "ⅳ") Then
                    If 0 < InStr(service, "ユ老") Then
                        Return "4.ユニット型準個室"
                    End If
                End If
            ElseIf 23 = sv_int OrElse 26 = sv_int Then
                ' Only names that already lack ⅰ/ⅱ are normalised. The order matters: "短期Ⅰ" is
                ' first shortened to "短Ⅰ", and then both forms become "ⅰ". For example, "…短期Ⅱ…"
                ' becomes "…短Ⅱ…" and then "…ⅱ…".
                If 0 = InStr(service, "ⅰ") AndAlso 0 = InStr(service, "ⅱ") Then
                    service = Replace(service, "短期Ⅰ", "短Ⅰ")
                    service = Replace(service, "短Ⅰ", "ⅰ")
                    service = Replace(service, "短期Ⅱ", "短Ⅱ")
                    service = Replace(service, "短Ⅱ", "ⅱ")
                End If
                ' Non-unit results require that neither "予ユ" nor "ユ型" appear. The later checks
                ' catch the unit-type names.
                If 0 < InStr(service, "ⅰ") AndAlso 0 = InStr(service, "予ユ") AndAlso 0 = InStr(service, "ユ型") Then
                    Return "1.従来型個室"
                End If
                If 0 < InStr(service, "ⅱ") AndAlso 0 = InStr(service, "予ユ") AndAlso 0 = InStr(service, "ユ型") Then
                    Return "2.多床室"
                End If
                If 0 < InStr(service, "ⅰ") Then
                    If 0 < InStr(service, "予ユ") OrElse 0 < InStr(service, "ユ型") Then
                        Return "3.ユニット型個室"
                    End If
                End If
                If 0 < InStr(service, "ⅱ") Then
                    If 0 < InStr(service, "予ユ") OrElse 0 < InStr(service, "ユ型") Then
                        Return "4.ユニット型準個室"
                    End If
                End If
            End If
            Return ""
        End Get
    End Property
    Public ReadOnly Property 対象_短期_30日超過フラグ() As String
        Get
            ' Any occurrence of "30日超" in the service code name marks the record as applicable.
            ' The code does not check the service type.
            Return IIf(0 < InStr(対象_サービスコード名称, "30日超"), "2.該当", "1.非該当")
        End Get
    End Property
    Public ReadOnly Property 対象_短期_夜勤勤務条件基準外() As String
        Get
            ' For types 23/26, the reduction markers are tested before the Ⅰ to Ⅳ additions, and
            ' each is accepted in either the "・夜勤" or the "・夜" spelling. The returned codes do not
            ' follow numeral order: Ⅲ gives "6" and Ⅳ gives "4".
            If 23 = ToInt(対象_サービス種類, False) OrElse 26 = ToInt(対象_サービス種類, False) Then
                If 0 < InStr(対象_サービスコード名称, "・夜勤減") OrElse 0 < InStr(対象_サービスコード名称, "・夜減") Then
                    Return "5.減算型"
                ElseIf 0 < InStr(対象_サービスコード名称, "・夜勤Ⅰ") OrElse 0 < InStr(対象_サービスコード名称, "・夜Ⅰ") Then
                    Return "2.加算型Ⅰ"
                ElseIf 0 < InStr(対象_サービスコード名称, "・夜勤Ⅱ") OrElse 0 < InStr(対象_サービスコード名称, "・夜Ⅱ") Then
                    Return "3.加算型Ⅱ"
                ElseIf 0 < InStr(対象_サービスコード名称, "・夜勤Ⅲ") OrElse 0 < InStr(対象_サービスコード名称, "・夜Ⅲ") Then
                    Return "6.加算型Ⅲ"
                ElseIf 0 < InStr(対象_サービスコード名称, "・夜勤Ⅳ") OrElse 0 < InStr(対象_サービスコード名称, "・夜Ⅳ") Then
                    Return "4.加算型Ⅳ"
                Else
                    Return "1.基準型"
                End If
            Else
                ' For all other types, any "・夜" in the name counts as the reduced type.
                Return IIf(0 < InStr(対象_サービスコード名称, "・夜"), "2.減算型", "1.基準型")
            End If
        End Get
    End Property
    Public ReadOnly Property 対象_短期_日帰りショート() As String
        Get
            ' Only types 22 and 23 can be applicable. Every other type, including 25/26, gets
            ' "1.非該当".
            Dim type As Integer = ToInt(対象_サービス種類, False)
            If 22 = type OrElse 23 = type Then
                ' Only the text before the first "・" is examined, so markers in later segments do
                ' not affect the result. It must contain "特定", and the full-width digit １, ２ or ３
                ' picks the hour band. For example, "特定…２" gives "6.4H以上6H未満".
                Dim _name As String = s文字関係.Mid_指定文字直前まで(対象_サービスコード名称, "・")
                If 0 < InStr(_name, "特定") Then
                    If 0 < InStr(_name, "１") Then
                        Return "4.3H以上4H未満"
                    ElseIf 0 < InStr(_name, "２") Then
                        Return "6.4H以上6H未満"
                    ElseIf 0 < InStr(_name, "３") Then
                        Return "8.6H以上8H未満"
                    End If
                End If
                Return "1.非該当"
            End If
            Return "1.非該当"
        End Get
    End Property
    Public ReadOnly Property 対象_短期_ユニットケア体制未整備() As String
        Get
            ' Applies to short-stay types 21 through 26. Any "・未" in the name marks the record as
            ' applicable.
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 26 Then
                Return IIf(0 < InStr(対象_サービスコード名称, "・未"), "2.該当", "1.非該当")
            Else
                Return "1.非該当"
            End If
        End Get
    End Property
    ''' <summary>
    ''' For types 21 to 26, slots 01 to 05 hold transport, therapeutic meals, night staffing,
    ''' dementia emergency and emergency acceptance. Outside that range the getter returns "1.非該当"
    ''' and the setter does nothing.
    ''' </summary>
    Public Property 対象_短期_送迎() As String
        Get
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 26 Then
                Return Replace(対象_個別項目01, "送迎：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 26 Then
                対象_個別項目01 = "送迎：" & Value
            End If
        End Set
    End Property
    Public Property 対象_短期_療養食() As String
        Get
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 26 Then
                Return Replace(対象_個別項目02, "療養：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 26 Then
                対象_個別項目02 = "療養：" & Value
            End If
        End Set
    End Property
    Public Property 対象_短期_夜勤職員配置() As String
        Get
            ' AndAlso binds tighter than OrElse, so this condition reads as 21–22 or 24–25. Types
            ' 23 and 26 are excluded.
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 22 OrElse 24 <= Intサービス種類() AndAlso Intサービス種類() <= 25 Then
                Return Replace(対象_個別項目03, "夜配：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 22 OrElse 24 <= Intサービス種類() AndAlso Intサービス種類() <= 25 Then
                対象_個別項目03 = "夜配：" & Value
            End If
        End Set
    End Property
    Public Property 対象_短期_認知症行動心理症状緊急対応() As String
        Get
            ' Also admits types 38 and 39 besides 21 to 26, with the same operator precedence.
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 26 OrElse Intサービス種類() = 38 OrElse Intサービス種類() = 39 Then
                Return Replace(対象_個別項目04, "認急：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 26 OrElse Intサービス種類() = 38 OrElse Intサービス種類() = 39 Then
                対象_個別項目04 = "認急：" & Value
            End If
        End Set
    End Property
    Public Property 対象_短期_緊急短期入所受入加算() As String
        Get
            ' Limited to types 21 through 23.
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 23 Then
                Return Replace(対象_個別項目05, "緊ネ：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            If 21 <= Intサービス種類() AndAlso Intサービス種類() <= 23 Then
                対象_個別項目05 = "緊ネ：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Type 21 only. Slot 06 is also used by 22 ("22維："), 3X ("医連："), 17 ("登録：") and 6X ("選択：").
    ''' </summary>
    Public Property 対象_21_看護体制1() As String
        Get
            If 21 = Intサービス種類() Then
                Return Replace(対象_個別項目06, "看1：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            If 21 = Intサービス種類() Then
                対象_個別項目06 = "看1：" & Value
            End If
        End Set
    End Property
    Public Property 対象_21_看護体制2() As String
        Get
            If 21 = Intサービス種類() Then
                Return Replace(対象_個別項目07, "看2：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            If 21 = Intサービス種類() Then
                対象_個別項目07 = "看2：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Slot 08 for type 21 uses the "21受：" label. Types 22/25 and 38/39 put their own labels in the
    ''' same slot.
    ''' </summary>
    Public Property 対象_21_在宅中重度者受入() As String
        Get
            If 21 = Intサービス種類() Then
                Return Replace(対象_個別項目08, "21受：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            If 21 = Intサービス種類() Then
                対象_個別項目08 = "21受：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' The getter admits types 21 and 24, but the setter has no type check. Setting this property
    ''' writes slot 09 for any service type.
    ''' </summary>
    Public Property 対象_21_機能訓練() As String
        Get
            If 21 = Intサービス種類() OrElse 24 = Intサービス種類() Then
                Return Replace(対象_個別項目09, "機能：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(ByVal Value As String)
            対象_個別項目09 = "機能：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Returns "" both for other types and when slot 11 lacks the "確保：" label, so an empty slot
    ''' never yields a value.
    ''' </summary>
    Public Property 対象_21_緊急短期入所体制確保加算() As String
        Get
            If 21 = Intサービス種類() Then
                If 0 < InStr(対象_個別項目11, "確保：") Then
                    Return Replace(対象_個別項目11, "確保：", "")
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 21 = Intサービス種類() Then
                対象_個別項目11 = "確保：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Has no type check. Reading on a record of another type returns slot 06 unchanged when the
    ''' label is absent.
    ''' </summary>
    Public Property 対象_22_体制維持() As String
        Get
            Return Replace(対象_個別項目06, "22維：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目06 = "22維：" & Value
        End Set
    End Property
    Public Property 対象_22_認知症ケア() As String
        Get
            Return Replace(対象_個別項目07, "認ケ：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目07 = "認ケ：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Types 22 and 25 only. Other types get "" rather than "1.非該当".
    ''' </summary>
    Public Property 対象_22_リハ機能強化() As String
        Get
            If 22 = Intサービス種類() OrElse 25 = Intサービス種類() Then
                Return Replace(対象_個別項目08, "リ強：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 22 = Intサービス種類() OrElse 25 = Intサービス種類() Then
                対象_個別項目08 = "リ強：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Slot 09 has no type check here. It is shared with 21/24 "機能：" and 27 "夜間：".
    ''' </summary>
    Public Property 対象_22_個別リハ() As String
        Get
            Return Replace(対象_個別項目09, "個リ：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目09 = "個リ：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Type 22 only, and the "重度：" label must already be present in slot 11 for a value to be
    ''' returned.
    ''' </summary>
    Public Property 対象_22_重度療養管理加算() As String
        Get
            If 22 = Intサービス種類() Then
                If 0 < InStr(対象_個別項目11, "重度：") Then
                    Return Replace(対象_個別項目11, "重度：", "")
                End If
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 22 = Intサービス種類() Then
                対象_個別項目11 = "重度：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' The same "夜間：" label also appears in slot 08 for 38/39. The two are kept apart only by slot
    ''' number.
    ''' </summary>
    Public Property 対象_27_夜間看護体制加算() As String
        Get
            Return Replace(対象_個別項目09, "夜間：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目09 = "夜間：" & Value
        End Set
    End Property
    Public Property 対象_3X_医療連携() As String
        Get
            Return Replace(対象_個別項目06, "医連：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目06 = "医連：" & Value
        End Set
    End Property
    Public Property 対象_3X_夜間ケア加算() As String
        Get
            If 38 = Intサービス種類() OrElse 39 = Intサービス種類() Then
                Return Replace(対象_個別項目08, "夜間：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 38 = Intサービス種類() OrElse 39 = Intサービス種類() Then
                対象_個別項目08 = "夜間：" & Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stores slot 01 raw, with no label. The value is returned exactly as set.
    ''' </summary>
    Public Property 対象_61_予防訪問介護_介護費区分() As String
        Get
            Return 対象_個別項目01
        End Get
        Set(ByVal Value As String)
            対象_個別項目01 = Value
        End Set
    End Property
    Public ReadOnly Property 対象_62_介護職員２人() As String
        Get
            ' Applicable when "・職員" appears in the service code name. The code does not check the
            ' service type.
            Return IIf(0 < InStr(対象_サービスコード名称, "・職員"), "2.該当", "1.非該当")
        End Get
    End Property
    ''' <summary>
    ''' Has no type check. Slot 01 and slot 03 are read and written for any type.
    ''' </summary>
    Public Property 対象_64_集中リハビリ() As String
        Get
            Return Replace(対象_個別項目01, "集中：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目01 = "集中：" & Value
        End Set
    End Property
    Public Property 対象_64_訪問介護連携加算() As String
        Get
            Return Replace(対象_個別項目03, "介護：", "")
        End Get
        Set(ByVal Value As String)
            対象_個別項目03 = "介護：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Types 65 and 66 only. For these types, slots 01 to 06 hold the 6X additions.
    ''' </summary>
    Public Property 対象_6X_運動器機能() As String
        Get
            If 65 = Intサービス種類() OrElse 66 = Intサービス種類() Then
                Return Replace(対象_個別項目01, "運動：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 65 = Intサービス種類() OrElse 66 = Intサービス種類() Then
                対象_個別項目01 = "運動：" & Value
            End If
        End Set
    End Property
    Public Property 対象_6X_栄養改善() As String
        Get
            If 65 = Intサービス種類() OrElse 66 = Intサービス種類() Then
                Return Replace(対象_個別項目02, "栄養：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 65 = Intサービス種類() OrElse 66 = Intサービス種類() Then
                対象_個別項目02 = "栄養：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' The getter is limited to types 65/66, but the setter writes slot 03 for any type.
    ''' </summary>
    Public Property 対象_6X_口腔機能向上() As String
        Get
            If 65 = Intサービス種類() OrElse 66 = Intサービス種類() Then
                Return Replace(対象_個別項目03, "口腔：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            対象_個別項目03 = "口腔：" & Value
        End Set
    End Property
    ''' <summary>
    ''' The getter is limited to types 65/66, but the setter writes slot 04 for any type.
    ''' </summary>
    Public Property 対象_6X_事業所評価() As String
        Get
            If 65 = Intサービス種類() OrElse 66 = Intサービス種類() Then
                Return Replace(対象_個別項目04, "評価：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            対象_個別項目04 = "評価：" & Value
        End Set
    End Property
    ''' <summary>
    ''' Type 65 only.
    ''' </summary>
    Public Property 対象_65_生活機能向上グループ活動加算() As String
        Get
            If 65 = Intサービス種類() Then
                Return Replace(対象_個別項目05, "生活：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            If 65 = Intサービス種類() Then
                対象_個別項目05 = "生活：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other 6X getters, this one returns "1.非該当" rather than "" for other types.
    ''' </summary>
    Public Property 対象_6X_選択的サービス複数実施加算() As String
        Get
            If 65 <= Intサービス種類() AndAlso Intサービス種類() <= 66 Then
                Return Replace(対象_個別項目06, "選択：", "")
            Else
                Return "1.非該当"
            End If
        End Get
        Set(Value As String)
            If 65 <= Intサービス種類() AndAlso Intサービス種類() <= 66 Then
                対象_個別項目06 = "選択：" & Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Types 31/34 only. Tests run in order, so a name containing "歯科医師" returns 2 even if it also
    ''' contains "看護". A name with none of the markers defaults to "1.医師".
    ''' </summary>
    Public ReadOnly Property 対象_3X_療養管理_資格者区分() As String
        Get
            If 31 = Intサービス種類() OrElse 34 = Intサービス種類() Then
                If 0 < InStr(対象_サービスコード名称, "歯科医師") Then
                    Return "2.歯科医師"
                ElseIf 0 < InStr(対象_サービスコード名称, "薬剤師") Then
                    Return "3.薬剤師"
                ElseIf 0 < InStr(対象_サービスコード名称, "管理栄養士") Then
                    Return "4.管理栄養士"
                ElseIf 0 < InStr(対象_サービスコード名称, "歯科衛生士") Then
                    Return "5.歯科衛生士等"
                ElseIf 0 < InStr(対象_サービスコード名称, "看護") Then
                    Return "6.看護職員"
                Else
                    Return "1.医師"
                End If
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property 対象_3X_療養管理_指導費区分() As String
        Get
            If 31 = Intサービス種類() OrElse 34 = Intサービス種類() Then
                Dim cにす As Integer
                ' The Ⅰ flag wins when both Ⅰ and Ⅱ markers appear. If neither appears, the nested
                ' IIf yields "".
                If 0 < InStr(対象_サービスコード名称, "指導Ⅰ") OrElse 0 < InStr(対象_サービスコード名称, "療養Ⅰ") Then
                    cにす = 1
                Else
                    cにす = 0
                End If
                Dim s As String = "1.指導費(Ⅰ)"
                Dim cろく As Integer
                If 0 < InStr(対象_サービスコード名称, "指導Ⅱ") OrElse 0 < InStr(対象_サービスコード名称, "療養Ⅱ") Then
                    cろく = 1
                Else
                    cろく = 0
                End If
                Return IIf(cにす <> 0, s, IIf(cろく <> 0, "2.指導費(Ⅱ)", ""))
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property 対象_3X_療養管理_薬学的管理指導() As String
        Get
            If 31 = Intサービス種類() OrElse 34 = Intサービス種類() Then
                ' Types 31/34 only. Any "・特薬" in the name means "2.あり".
                Return IIf(0 < InStr(対象_サービスコード名称, "・特薬"), "2.あり", "1.なし")
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property 対象_3X_療養管理_准看護師() As String
        Get
            If 31 = Intサービス種類() OrElse 34 = Intサービス種類() Then
                ' Types 31/34 only. Any "・准看" in the name marks the record as applicable.
                Return IIf(0 < InStr(対象_サービスコード名称, "・准看"), "2.該当", "1.非該当")
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property 対象_3X_療養管理_医療機関または薬局の薬剤師() As String
        Get
            If 31 = Intサービス種類() OrElse 34 = Intサービス種類() Then
                ' Distinguishes the two pharmacist variants by their full marker. A name with
                ' neither marker returns "".
                If 0 < InStr(対象_サービスコード名称, "薬剤師居宅療養Ⅰ") Then
                    Return "1.医療機関"
                ElseIf 0 < InStr(対象_サービスコード名称, "薬剤師居宅療養Ⅱ") Then
                    Return "2.薬局"
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property 対象_3X_療養管理_がん患者() As String
        Get
            If 31 = Intサービス種類() OrElse 34 = Intサービス種類() Then
                ' Requires "Ⅱ" together with a full-width ２ or ４ anywhere in the name. For
                ' example, "Ⅱ" with "２" gives "2.該当", while "Ⅱ" alone gives "1.非該当".
                Return IIf(0 < InStr(対象_サービスコード名称, "Ⅱ") AndAlso (0 < InStr(対象_サービスコード名称, "２") OrElse 0 < InStr(対象_サービスコード名称, "４")), "2.該当", "1.非該当")
            Else
                Return ""
            End If
        End Get
    End Property

End Class

' Holds one user's monthly billing data as public fields, and exposes indexed properties that
' reach groups of those fields by service-type code or priority position. The indexed properties
' do not name fields directly: each scans MyPublicFields and matches field names by substring. For
' per-type fields it also compares the two characters at positions 4 and 5 of the name, such as 13
' in 対象_13_. Passing -1 to a setter applies the value to every matching field. Read-only
' properties derive provider keys for individual additions, and ToString builds a one-line summary
' of the record.
Partial Public Class c請求_月単位情報

    Public Property Isスケジュールが無くても本体行を生成する As Boolean

    Public FK_利用者, ケアプラン_担当者コード, ケアプラン_担当者名, ケアプラン_専門員番号 As String
    Public 請求外フラグ, 確定済フラグ As Boolean

    Public H15_43_運営基準減算, 居宅介護支援_初回加算, 居宅介護支援費, 中山間地域_サービス提供加算 As String
    Public 入院時連携加算, 退院_退所加算, 独居高齢者加算, 認知症加算, 小規模多機能連携加算, 緊急時カンファレンス連携加算, 複合型サービス連携加算 As String
    Public 事業所間連携情報 As String

#Region " _p自費優先_事業所番号 "

    Public 自費_第一優先_指定事業所番号, 自費_第二優先_指定事業所番号, 自費_第三優先_指定事業所番号 As String

    ''' <summary>
    ''' Default indexer, so instance(i) reads or writes the self-pay provider number at position i,
    ''' where 0 is first and 2 is third. Get returns the stored text with every "&amp;c_" replaced
    ''' by a comma, so "A&amp;c_B" reads as "A,B". Set stores Value unchanged.
    ''' </summary>
    Default Public Property _p自費優先_事業所番号(ByVal i順番 As Integer) As String
        Get
            Dim s順番(2) As String
            s順番(0) = 自費_第一優先_指定事業所番号
            s順番(1) = 自費_第二優先_指定事業所番号
            s順番(2) = 自費_第三優先_指定事業所番号
            Return Replace(s順番(i順番), "&c_", ",")
        End Get

        Set(ByVal Value As String)
            ' An index of 3 or more asserts and leaves every field unchanged. The value -1 means
            ' all three positions.
            If 3 <= i順番 Then Call fc._Assert(False, "インデックスが範囲外(0-2)まで：" & i順番) : Exit Property
            Dim s優先(2) As String
            s優先(0) = "第一優先"
            s優先(1) = "第二優先"
            s優先(2) = "第三優先"
            ' Fields are found only by the priority word in their name, so a renamed field is no
            ' longer reached by this setter.
            For Each fld As System.Reflection.FieldInfo In Me.MyPublicFields
                ' With -1 the loop runs over every field and writes Value into each one whose name
                ' contains any of the three priority words.
                If -1 = i順番 Then
                    For Each s順番 As String In s優先
                        If 0 < InStr(fld.Name, s順番) Then fld.SetValue(Me, Value)
                    Next
                Else
                    If 0 < InStr(fld.Name, s優先(i順番)) Then
                        fld.SetValue(Me, Value)
                        ' A single position matches one field, so the scan stops at its first
                        ' match.
                        Exit For

                    End If
                End If
            Next
        End Set
    End Property

#End Region

    Public ターミナルケア算定_サービス種類, ターミナルケア算定_FK_事業所 As String
    Public ターミナルケア_摘要_死亡日 As Date

#Region " _p制限給付_単位数 "

    Public 種類_11_制限給付単位数, 種類_12_制限給付単位数, 種類_13_制限給付単位数, 種類_14_制限給付単位数, 種類_15_制限給付単位数, 種類_16_制限給付単位数, 種類_17_制限給付単位数 As Integer
    Public 種類_21_制限給付単位数, 種類_22_制限給付単位数, 種類_23_制限給付単位数, 種類_24_制限給付単位数, 種類_25_制限給付単位数, 種類_26_制限給付単位数 As Integer
    Public 種類_61_制限給付単位数, 種類_62_制限給付単位数, 種類_63_制限給付単位数, 種類_64_制限給付単位数, 種類_65_制限給付単位数 As Integer
    Public 種類_66_制限給付単位数, 種類_67_制限給付単位数 As Integer
    Public 種類_71_制限給付単位数, 種類_72_制限給付単位数, 種類_73_制限給付単位数, 種類_74_制限給付単位数, 種類_75_制限給付単位数 As Integer
    Public 種類_76_制限給付単位数, 種類_77_制限給付単位数 As Integer

    ''' <summary>
    ''' Maps a service-type code to its 種類_XX_制限給付単位数 field. The code is read from characters 4 and
    ''' 5 of the name, so 種類_15_制限給付単位数 answers to 15.
    ''' </summary>
    Public Property _p制限給付単位数(ByVal iサービス種類 As Integer) As Integer
        Get
            For Each fld As System.Reflection.FieldInfo In Me.MyPublicFields
                If 0 < InStr(fld.Name, "_制限給付単位数") Then
                    If "種類" = Mid(fld.Name, 1, 2) Then
                        If fc.ToInt(Mid(fld.Name, 4, 2), False) = iサービス種類 Then
                            Return CType(fld.GetValue(Me), Integer)
                        End If
                    End If
                End If
            Next
            ' Reached when no field carries the requested code, for example 18 or 68, so
            ' Integer.MinValue means this record has no limit field for that type.
            Return Integer.MinValue
        End Get
        Set(ByVal Value As Integer)
            For Each fld As System.Reflection.FieldInfo In Me.MyPublicFields
                If 0 < InStr(fld.Name, "_制限給付単位数") Then
                    If "種類" = Mid(fld.Name, 1, 2) Then
                        ' -1 writes the same value into every limit field. Otherwise the loop
                        ' stops after the single field whose code matches.
                        If -1 = iサービス種類 Then
                            fld.SetValue(Me, Value)
                        Else
                            If fc.ToInt(Mid(fld.Name, 4, 2), False) = iサービス種類 Then
                                fld.SetValue(Me, Value)
                                Exit For

                            End If
                        End If
                    End If
                End If
            Next
        End Set
    End Property

#End Region

    Public 対象_13_退院時共同 As String

#Region " _p日割り_情報 "

    Public 対象_13_給付単位_日割日数, 対象_13_給付単位_日割日数_2 As Integer

    Public 対象_63_退院時共同 As String

    Public 対象_61_有無_強制月単位 As Boolean
    Public 対象_61_給付単位_日割日数, 対象_61_給付単位_日割日数_2 As Integer

    Public 対象_65_給付単位_日割日数, 対象_65_給付単位_日割日数_2 As Integer

    Public 対象_66_給付単位_日割日数, 対象_66_給付単位_日割日数_2 As Integer

    Public 対象_71_訪問介護費区分 As String
    Public 対象_71_給付単位_日割日数 As Integer

    Public 対象_73_給付単位_日割日数, 対象_73_給付単位_日割日数_2 As Integer

    Public 対象_75_給付単位_日割日数, 対象_75_給付単位_日割日数_2 As Integer

    Public 対象_76_給付単位_日割4_開始日, 対象_76_給付単位_日割4_終了日 As Integer
    Public 対象_76_給付単位_日割5_開始日, 対象_76_給付単位_日割5_終了日 As Integer
    Public 対象_76_給付単位_日割6_開始日, 対象_76_給付単位_日割6_終了日 As Integer
    Public 対象_76_給付単位_日割7_開始日, 対象_76_給付単位_日割7_終了日 As Integer
    Public 対象_76_給付単位_日割8_開始日, 対象_76_給付単位_日割8_終了日 As Integer
    Public 対象_76_給付単位_日割9_開始日, 対象_76_給付単位_日割9_終了日 As Integer
    Public 対象_76_給付単位_日割10_開始日, 対象_76_給付単位_日割10_終了日 As Integer
    Public 対象_76_給付単位_日割日数, 対象_76_給付単位_日割日数_2 As Integer

    Public 対象_77_特別管理加算区分 As String
    Public 対象_77_緊急時訪問 As String
    Public 対象_77_特別管理 As String
    Public 対象_77_給付単位_日割日数, 対象_77_給付単位_日割日数_2 As Integer
    Public 対象_77_減算指定 As String

    ''' <summary>
    ''' Get builds two c日割り_情報 objects for the given type. Period 1 comes from the 日割1 start and end
    ''' fields, and period 2 from the 日割2 fields. A period whose fields are not found keeps
    ''' Integer.MinValue for both days.
    ''' </summary>
    Public Property _p日割り_情報(ByVal iサービス種類 As Integer) As c日割り_情報()
        Get
            Dim b有効 As Boolean = False
            Dim i114, i113, i124, i123, i134, i133 As Integer
            i113 = Integer.MinValue
            i114 = Integer.MinValue
            i123 = Integer.MinValue
            i124 = Integer.MinValue
            i133 = Integer.MinValue
            i134 = Integer.MinValue
            For Each fld As System.Reflection.FieldInfo In Me.MyPublicFields
                If 0 < InStr(fld.Name, "_給付単位_日割有無") Then
                    ' The type test compares the decimal text of iサービス種類 with characters 4 and 5
                    ' of the name, so only two-digit codes can match. For 対象_76_給付単位_日割1_開始日 that
                    ' text is "76".
                    If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                        b有効 = CType(fld.GetValue(Me), Boolean)
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割1_開始日") Then
                    If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                        i113 = CType(fld.GetValue(Me), Integer)
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割1_終了日") Then
                    If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                        i114 = CType(fld.GetValue(Me), Integer)
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割2_開始日") Then
                    If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                        i123 = CType(fld.GetValue(Me), Integer)
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割2_終了日") Then
                    If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                        i124 = CType(fld.GetValue(Me), Integer)
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割日数") Then
                    If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                        i133 = CType(fld.GetValue(Me), Integer)
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割日数_2") Then
                    If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                        i134 = CType(fld.GetValue(Me), Integer)
                    End If
                End If
            Next
            Dim r(1) As c請求_月単位情報.c日割り_情報
            r(0) = New c請求_月単位情報.c日割り_情報(i113, i114)
            r(1) = New c請求_月単位情報.c日割り_情報(i123, i124)
            Return r
        End Get
        Set(ByVal Value As c請求_月単位情報.c日割り_情報())
            ' Value must be Nothing or have exactly two elements, one for period 1 and one for
            ' period 2. A wrong length asserts and changes nothing. Nothing counts as two Nothing
            ' elements.
            If Not Value Is Nothing Then
                If Value.Length <> 2 Then
                    Call fc._Assert(False, "_p日割り_情報：Set エラー") : Exit Property
                End If
            Else
                Value = New c請求_月単位情報.c日割り_情報(1) {}
            End If
            ' With -1, or when a period's element is Nothing, that period's fields are reset for
            ' every service type, not only the one given: the flag becomes False and the day
            ' values become Integer.MinValue. Otherwise only fields whose code matches iサービス種類 are
            ' written.
            For Each fld As System.Reflection.FieldInfo In MyPublicFields
                If 0 < InStr(fld.Name, "_給付単位_日割有無") Then
                    If -1 = iサービス種類 OrElse Value(0) Is Nothing Then
                        fld.SetValue(Me, False)
                    Else
                        If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                            ' The type's proration flag becomes True unless mAdo.isNullInt reports
                            ' the period-1 start day as null.
                            fld.SetValue(Me, Not mAdo.isNullInt(Value(0).日割り_開始日付))
                        End If
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割1_開始日") Then
                    If -1 = iサービス種類 OrElse Value(0) Is Nothing Then
                        fld.SetValue(Me, Integer.MinValue)
                    Else
                        If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                            fld.SetValue(Me, Value(0).日割り_開始日付)
                        End If
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割1_終了日") Then
                    If -1 = iサービス種類 OrElse Value(0) Is Nothing Then
                        fld.SetValue(Me, Integer.MinValue)
                    Else
                        If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                            fld.SetValue(Me, Value(0).日割り_終了日付)
                        End If
                    End If
                End If

                If 0 < InStr(fld.Name, "_給付単位_日割2_開始日") Then
                    If -1 = iサービス種類 OrElse Value(1) Is Nothing Then
                        fld.SetValue(Me, Integer.MinValue)
                    Else
                        If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                            fld.SetValue(Me, Value(1).日割り_開始日付)
                        End If
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割2_終了日") Then
                    If -1 = iサービス種類 OrElse Value(1) Is Nothing Then
                        fld.SetValue(Me, Integer.MinValue)
                    Else
                        If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                            fld.SetValue(Me, Value(1).日割り_終了日付)
                        End If
                    End If
                End If

                ' This substring also matches the 日割日数_2 fields. For a _2 field, this block first
                ' writes period 1's day count, and the next block then overwrites it with period
                ' 2's count or MinValue. The two blocks must therefore stay in this order.
                If 0 < InStr(fld.Name, "_給付単位_日割日数") Then
                    If -1 = iサービス種類 OrElse Value(0) Is Nothing Then
                        fld.SetValue(Me, Integer.MinValue)
                    Else
                        If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                            fld.SetValue(Me, Value(0)._p日割り日数)
                        End If
                    End If
                End If
                If 0 < InStr(fld.Name, "_給付単位_日割日数_2") Then
                    If -1 = iサービス種類 OrElse Value(1) Is Nothing Then
                        fld.SetValue(Me, Integer.MinValue)
                    Else
                        If CStr(iサービス種類) = Mid(fld.Name, 4, 2) Then
                            fld.SetValue(Me, Value(1)._p日割り日数)
                        End If
                    End If
                End If
            Next
        End Set
    End Property
#End Region

#Region " _p退院時共同指導加算 "

    ''' <summary>
    ''' True when either joint-guidance occasion has a provider, as reported by the two properties
    ''' below.
    ''' </summary>
    Public ReadOnly Property _pIs退院時共同指導加算を算定中() As Boolean
        Get
            If "" <> _p退院時共同指導加算_FK_事業所_1回目 OrElse "" <> _p退院時共同指導加算_FK_事業所_2回目 Then
                Return True

            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property _p退院時共同指導加算_FK_事業所_1回目() As String
        Get
            ' An occasion counts only when its service type is positive and its provider key is
            ' non-empty. Otherwise an empty string is returned, which the property above reads as
            ' "not claimed".
            If 0 < 対象_XX_退院時共同指導加算_サービス種類_1回目 AndAlso "" <> 対象_XX_退院時共同指導加算_FK_事業所_1回目 Then
                Return 対象_XX_退院時共同指導加算_FK_事業所_1回目

            End If
            Return ""
        End Get
    End Property

    Public ReadOnly Property _p退院時共同指導加算_FK_事業所_2回目() As String
        Get
            If 0 < 対象_XX_退院時共同指導加算_サービス種類_2回目 AndAlso "" <> 対象_XX_退院時共同指導加算_FK_事業所_2回目 Then
                Return 対象_XX_退院時共同指導加算_FK_事業所_2回目

            End If
            Return ""
        End Get
    End Property

#End Region

#Region " _p緊急時訪問看護加算 / _p特別管理加算 "

    ''' <summary>
    ''' Codes 13, 63, 76 and 77 each read their own 緊急時訪問 field, and any other code yields an empty
    ''' string.
    ''' </summary>
    Public ReadOnly Property _p緊急時訪問看護加算_FK_事業所(ByVal iサービス種類 As Integer) As String
        Get
            If 13 = iサービス種類 Then
                Return 対象_13_緊急時訪問
            ElseIf 63 = iサービス種類 Then
                Return 対象_63_緊急時訪問
            ElseIf 76 = iサービス種類 Then
                Return 対象_76_緊急時訪問
            ElseIf 77 = iサービス種類 Then
                Return 対象_77_緊急時訪問
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Uses the same code mapping as the property above, but reads each type's 特別管理 field. Any
    ''' other code yields an empty string.
    ''' </summary>
    Public ReadOnly Property _p特別管理加算_FK_事業所(ByVal iサービス種類 As Integer) As String
        Get
            If 13 = iサービス種類 Then
                Return 対象_13_特別管理
            ElseIf 63 = iサービス種類 Then
                Return 対象_63_特別管理
            ElseIf 76 = iサービス種類 Then
                Return 対象_76_特別管理
            ElseIf 77 = iサービス種類 Then
                Return 対象_77_特別管理
            End If
            Return ""
        End Get
    End Property

#End Region

    Private mIs自社 As Boolean
    Private mPK_XXメイン As String
    Private mXX_対象年月 As Integer
    Private mXX_状態 As String

#Region " 印刷関係 "

    Private m印刷ソート用_氏名カナ As String
    Private m印刷ソート用_被保険者番号 As String
    ''' <summary>
    ''' Shared, so a single print sort order applies to all instances.
    ''' </summary>
    Private Shared m印刷ソート順 As en.印刷_ソート順

    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = New System.Reflection.FieldInfo() {}

#End Region

    Private mIs新規スケジュール As Boolean
    Private m日割情報 As c請求_月単位情報.c日割フィールド対応情報()

    ''' <summary>
    ''' Reflects the public fields of the class on every call. The indexed properties depend on the
    ''' names returned here, so the 対象_XX_ and 種類_XX_ naming pattern must be kept when fields are
    ''' added or renamed.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFields() As System.Reflection.FieldInfo()
        Get
            Return GetType(c請求_月単位情報).GetFields()
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim s As String = ""
        ' The text begins with the target month in Japanese era form, followed by the user's name
        ' looked up by FK_利用者 and the key itself in parentheses.
        s &= fc.d日付関係.和暦YM(XX_対象年月_Date, False) & " " & mCashManager.Get利用者情報(FK_利用者).simei & "(" & FK_利用者 & ")"
        s &= " 担当者：" & ケアプラン_担当者名 & "(" & ケアプラン_担当者コード & "," & ケアプラン_専門員番号 & ")"
        s &= " " & XX_状態 & " " & IIf(請求外フラグ, "外", "請")
        ' The support part lists the fee and its additions in this fixed order, comma-separated,
        ' with the operation-standard reduction last.
        s &= " 支援(" & 居宅介護支援費 & "," & 居宅介護支援_初回加算 & "," & 退院_退所加算 & "," & 入院時連携加算 & "," & 独居高齢者加算 & "," & 認知症加算 & "," & H15_43_運営基準減算 & ")"
        Return s
    End Function

End Class

' Gives typed, per-service-kind views over a care schedule record's generic text slots (対象_個別項目01
' to 14) and its service code name, and holds plain monthly flags and dates beside them. Most
' typed properties work only when Intサービス種類 is their kind (71, 73, 75, 76, 77 or 99). Their
' getters strip a fixed label such as "種別：" from a slot, and their setters write the label plus
' the value back. For other kinds the getters return "", 0 or False and the setters do nothing, so
' the service kind must be set before these properties are read or written. One slot can hold
' different items for different kinds: 対象_個別項目09 holds 指減 for kind 77, 通減 for kind 76 and 名称 for
' kind 99. Two setters instead rebuild the service code name: they split it on "・", add or remove
' one token and hand the list to s_setサービスコード名称_リストから. The rest of the class builds a new
' month-record key from FK_XXメイン, and builds display and debug strings using office data from
' mCashManager.
Partial Public Class c月間DB_データ 'データ
    Implements IComparable 'ソートに使用される
    Implements I介護スケジュール_初回加算
    ''' <summary>
    ''' Derived from the code name, not from a slot; returns "" for other kinds or when neither the
    ''' Ⅰ nor the Ⅱ variant appears in the name.
    ''' </summary>
    Public ReadOnly Property 対象_71_夜間訪問_介護費区分() As String
        Get
            If 71 = Intサービス種類 Then
                If 0 < InStr(対象_サービスコード名称, "夜間訪問介護Ⅰ") Then
                    Return "1.（Ⅰ）"
                ElseIf 0 < InStr(対象_サービスコード名称, "夜間訪問介護Ⅱ") Then
                    Return "2.（Ⅱ）"
                End If
            End If
            Return ""
        End Get
    End Property
    Public ReadOnly Property 対象_71_夜間訪問_サービス区分() As String
        Get
            ' IIf evaluates every argument eagerly, so all the InStr calls run even when the kind
            ' is not 71. The first keyword found wins, in the order 基本, 定期, 随時訪問Ⅰ, 随時訪問Ⅱ; a name
            ' matching none of them yields "".
            Return IIf(71 = Intサービス種類, _
            IIf(0 < InStr(対象_サービスコード名称, "基本"), "0.基本", _
                IIf(0 < InStr(対象_サービスコード名称, "定期"), "3.定期巡回", _
                    IIf(0 < InStr(対象_サービスコード名称, "随時訪問Ⅰ"), "1.随時(Ⅰ)", _
                        IIf(0 < InStr(対象_サービスコード名称, "随時訪問Ⅱ"), "2.随時(Ⅱ)", "")))), "")
        End Get
    End Property
    Public Property 対象_71_夜間訪問_２４時間通報対応加算() As String
        Get
            ' Replace removes every occurrence of the label, not just a leading one. For example,
            ' a slot holding "２４：2.あり" reads back as "2.あり".
            Return IIf(71 = Intサービス種類, Replace(対象_個別項目01, "２４：", ""), "")
        End Get
        Set(ByVal value As String)
            If 71 = Intサービス種類 Then
                対象_個別項目01 = "２４：" & value
            End If
        End Set
    End Property
    Public Property 対象_71_夜間訪問_市町村独自加算() As Integer
        Get
            If 71 = Intサービス種類 Then
                ' For example, a slot holding "独自：150" returns 150. The setter stores the integer
                ' as text after the label, so setting 0 stores "独自：0".
                Return fc.ToInt(Replace(対象_個別項目02, "独自：", ""))
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            If 71 = Intサービス種類 Then
                対象_個別項目02 = "独自：" & value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads through 対象_7X_小規模多機能_過少サービス減算あり. Writing edits the tokens of the service code name
    ''' rather than a slot.
    ''' </summary>
    Public Property 対象_加減算M_73小規模_過少サービス減算() As String
        Get
            Return 対象_7X_小規模多機能_過少サービス減算あり
        End Get
        Set(ByVal value As String)
            Dim aSplits() As String = Split(対象_サービスコード名称, "・")
            ' ReDim Preserve forces the token array to exactly 11 entries (indices 0 to 10). Short
            ' names are padded with Nothing entries, and tokens past the eleventh are dropped.
            ReDim Preserve aSplits(10)
            Dim aList As List(Of String) = New List(Of String)(aSplits)
            Dim a過少少 = "過少"
            ' Daily-rated names containing "日割" use the shorter token "少" in place of "過少".
            If 0 < InStr(対象_サービスコード名称, "日割") Then
                a過少少 = "少"
            End If
            ' A value whose fc.ToInt result is 1 or less removes the first token equal to the
            ' reduction token. The Exit For matters because a List cannot be changed during For
            ' Each without the next step throwing InvalidOperationException.
            If fc.ToInt(value) <= 1 Then
                For Each aStr As String In aList
                    If aStr = a過少少 Then
                        aList.Remove(aStr)
                        Exit For
                    End If
                Next
            Else
                If 0 < InStr(対象_サービスコード名称, "日割") Then
                    ' cFor walks aList from the front and exposes the current position as
                    ' _pInt処理中Index. Inserting at that position places the token just before "日割":
                    ' for example, ["A","日割","B"] becomes ["A","少","日割","B"].
                    Dim aFor As New cFor(Of String)(aList, cFor(Of String).en処理順.先頭から)
                    For Each aStr As String In aFor
                        If aStr = "日割" Then
                            aList.Insert(aFor._pInt処理中Index, a過少少)
                            Exit For
                        End If
                    Next
                Else
                    ' Without 日割, the token is appended after the 11 padded entries, so it lands
                    ' at index 11 or later.
                    aList.Add(a過少少)
                End If
            End If
            ' The list, including any Nothing padding, is passed along with the raw value.
            s_setサービスコード名称_リストから(aList, "", value)
        End Set
    End Property
    Public ReadOnly Property 対象_7X_小規模多機能_過少サービス減算あり() As String
        Get
            ' The search includes the "・" separator, so a reduction token that is the first token
            ' of the name is not detected. For example, "X・過少" gives "2.あり".
            If 73 = Intサービス種類 OrElse 75 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                Return IIf(0 < InStr(対象_サービスコード名称, "・過少") OrElse 0 < InStr(対象_サービスコード名称, "・少"), "2.あり", "1.なし")
            End If
            Return ""
        End Get
    End Property
    Public Property 対象_7X_小規模多機能_サービス種別() As String
        Get
            ' Unlike the reduction, initial and start-support properties, kind 76 is included
            ' here.
            If 73 = Intサービス種類 OrElse 75 = Intサービス種類 OrElse 76 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                Return Replace(対象_個別項目01, "種別：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 73 = Intサービス種類 OrElse 75 = Intサービス種類 OrElse 76 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                対象_個別項目01 = "種別：" & value
            End If
        End Set
    End Property
    Public Property 対象_7X_小規模多機能_初期加算() As String
        Get
            If 73 = Intサービス種類 OrElse 75 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                Return Replace(対象_個別項目02, "初期：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 73 = Intサービス種類 OrElse 75 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                対象_個別項目02 = "初期：" & value
            End If
        End Set
    End Property
    Public Property 対象_7X_小規模多機能_事業開始時支援加算() As String
        Get
            If 73 = Intサービス種類 OrElse 75 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                Return Replace(対象_個別項目03, "開始：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 73 = Intサービス種類 OrElse 75 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                対象_個別項目03 = "開始：" & value
            End If
        End Set
    End Property
    Public Property 対象_7X_小規模多機能_認知症加算() As String
        Get
            ' Only kinds 73 and 77 carry this item; kind 75 reads "".
            If 73 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                Return Replace(対象_個別項目04, "認知：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 73 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                対象_個別項目04 = "認知：" & value
            End If
        End Set
    End Property
    Public Property 対象_7X_小規模多機能_看護職員配置加算() As String
        Get
            ' Only kind 73 carries this item.
            If 73 = Intサービス種類 Then
                Return Replace(対象_個別項目05, "看護：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 73 = Intサービス種類 Then
                対象_個別項目05 = "看護：" & value
            End If
        End Set
    End Property
    Public Property 対象_7X_小規模多機能_市町村独自加算() As Integer
        Get
            ' Kinds 73, 76 and 77 carry this item, but kind 75 does not. The value is parsed
            ' through fc.ToInt, so a slot without a number falls to whatever fc.ToInt returns.
            If 73 = Intサービス種類 OrElse 76 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                Return fc.ToInt(Replace(対象_個別項目06, "独自：", ""))
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            If 73 = Intサービス種類 OrElse 76 = Intサービス種類 OrElse 77 = Intサービス種類 Then
                対象_個別項目06 = "独自：" & value
            End If
        End Set
    End Property

    Public Property 対象_77_複合型サービス_訪問看護特別指示減算() As String
        Get
            If 77 = Intサービス種類 Then
                ' Slot 09 is shared with kind 76's 通減 and kind 99's 名称; each property reads it
                ' only under its own kind.
                Return Replace(対象_個別項目09, "指減：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 77 = Intサービス種類 Then
                対象_個別項目09 = "指減：" & value
            End If
        End Set
    End Property

    Public Property 対象_76_訪問介護看護_通所利用減算() As String
        Get
            If 76 = Intサービス種類 Then
                Return Replace(対象_個別項目09, "通減：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 76 = Intサービス種類 Then
                対象_個別項目09 = "通減：" & value
            End If
        End Set
    End Property
    Public Property 対象_76_訪問介護看護_訪問介護看護費区分() As String
        Get
            If 76 = Intサービス種類 Then
                Return Replace(対象_個別項目08, "区分：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 76 = Intサービス種類 Then
                対象_個別項目08 = "区分：" & value
            End If
        End Set
    End Property
    Public Property 対象_76_訪問介護看護_資格者区分() As String
        Get
            If 76 = Intサービス種類 Then
                Return Replace(対象_個別項目13, "資格：", "")
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            If 76 = Intサービス種類 Then
                対象_個別項目13 = "資格：" & value
            End If
        End Set
    End Property
    Public Property 対象_76_訪問介護看護_看護サービス() As Boolean
        Get
            If 76 = Intサービス種類 Then
                ' The flag is stored as "2.あり" or "1.なし"; it reads as True only when fc.ToInt of
                ' the text after the label equals 2.
                Return 2 = fc.ToInt(Replace(対象_個別項目14, "看サ：", ""))
            End If
            Return False
        End Get
        Set(ByVal value As Boolean)
            If 76 = Intサービス種類 Then
                対象_個別項目14 = "看サ：" & IIf(value, "2.あり", "1.なし")
            End If
        End Set
    End Property
    Public Property 対象_加減算_76_看護サービス区分() As String
        Get
            ' Offers the Boolean as the same "2.あり"/"1.なし" text. The setter treats only an
            ' fc.ToInt result of 2 as True; any other value sets False.
            Return IIf(対象_76_訪問介護看護_看護サービス, "2.あり", "1.なし")
        End Get
        Set(ByVal value As String)
            If 2 = fc.ToInt(value) Then
                対象_76_訪問介護看護_看護サービス = True
            Else
                対象_76_訪問介護看護_看護サービス = False
            End If
        End Set
    End Property
    Public Property 対象_加減算_76_看護_資格者区分() As String
        Get
            ' Compares only the first two characters of the stored qualification, so "01.准看護師"
            ' maps to "2.准看" and everything else, including "", maps to "1.なし".
            If "01" = Mid(対象_76_訪問介護看護_資格者区分, 1, 2) Then
                Return "2.准看"
            End If
            Return "1.なし"
        End Get
        Set(ByVal value As String)
            Dim aSplits() As String = Split(対象_サービスコード名称, "・")
            ' The same 11-entry padding is used as in the reduction setter.
            ReDim Preserve aSplits(10)
            Dim aList As List(Of String) = New List(Of String)(aSplits)
            If 2 = fc.ToInt(value) Then
                ' If the name already contains "准", the setter returns early, leaving both the
                ' name and the qualification slot untouched.
                If 0 < InStr(対象_サービスコード名称, "准") Then
                    '変更不要
                    Return
                End If
                ' Inserts "准看" as the second token, right after the first one, and records the
                ' matching qualification code.
                aList.Insert(1, "准看")
                対象_76_訪問介護看護_資格者区分 = "01.准看護師"
            Else
                ' Removes only the first token containing "准". Exit For stops the loop before the
                ' changed list is enumerated again.
                For Each aStr As String In aList
                    If 0 < InStr(aStr, "准") Then
                        aList.Remove(aStr)
                        Exit For
                    End If
                Next
                対象_76_訪問介護看護_資格者区分 = "00.正看護師"
            End If
            ' The qualification is written before this call so the fresh value is passed. For
            ' kinds other than 76 the slot write is skipped and the getter yields "", so "" is
            ' passed.
            s_setサービスコード名称_リストから(aList, "", 対象_76_訪問介護看護_資格者区分)
        End Set
    End Property
    Public ReadOnly Property 対象_7X_初期加算() As Boolean
        Get
            ' This is a plain substring test on the code name, with no check of the service kind.
            Return 0 < InStr(対象_サービスコード名称, "初期加算")
        End Get
    End Property

    Public ReadOnly Property 対象_76_施設区分() As String
        Get
            Return f_Get定期巡回随時訪問介護看護_施設区分(対象_サービスコード名称)
        End Get
    End Property
    Public ReadOnly Property 対象_76_Is訪問看護サービスを行う() As Boolean
        Get
            Return f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(対象_サービスコード名称)
        End Get
    End Property
    Public Shared Function f_Get定期巡回随時訪問介護看護_施設区分(ByVal iサービス名称 As String) As [String]
        ' "Ⅱ" is tested before "Ⅰ", so a name containing both is classed as 連携型; a name with
        ' neither gives "". The function is Shared so callers can classify a name without an
        ' instance.
        Return IIf(0 < InStr(iサービス名称, "Ⅱ"), "2.連携型", IIf(0 < InStr(iサービス名称, "Ⅰ"), "1.一体型", ""))
    End Function
    Public Shared Function f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(ByVal iサービス名称 As String) As Boolean
        ' True only when the literal two-character sequence "Ⅰ２" occurs in the name.
        Return 0 < InStr(iサービス名称, "Ⅰ２")
    End Function
    Public Property 対象_99_保険外コード() As String
        Get
            ' Follows the same label pattern as the other slots; "Code：" is stripped on read and
            ' prepended on write.
            Return IIf(99 = Intサービス種類, Replace(対象_個別項目01, "Code：", ""), "")
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目01 = "Code：" & value
            End If
        End Set
    End Property

    Public Property 対象_99_サービス単位() As String
        Get
            Return IIf(99 = Intサービス種類, Replace(対象_個別項目02, "単位：", ""), "")
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目02 = "単位：" & value
            End If
        End Set
    End Property
    Public Property 対象_99_時間指定区分() As String
        Get
            Return IIf(99 = Intサービス種類, Replace(対象_個別項目03, "時間：", ""), "")
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目03 = "時間：" & value
            End If
        End Set
    End Property
    Public Property 対象_99_時間重複チェック() As String
        Get
            Return IIf(99 = Intサービス種類, Replace(対象_個別項目04, "重複：", ""), "")
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目04 = "重複：" & value
            End If
        End Set
    End Property
    Public Property 対象_99_情報1() As String
        Get
            Return IIf(99 = Intサービス種類, Replace(対象_個別項目05, "他１：", ""), "")
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目05 = "他１：" & value
            End If
        End Set
    End Property
    Public Property 対象_99_情報2() As String
        Get
            Return IIf(99 = Intサービス種類, Replace(対象_個別項目06, "他２：", ""), "")
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目06 = "他２：" & value
            End If
        End Set
    End Property
    Public Property 対象_99_情報3() As String
        Get
            Return IIf(99 = Intサービス種類, Replace(対象_個別項目07, "他３：", ""), "")
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目07 = "他３：" & value
            End If
        End Set
    End Property
    Public Property 対象_99_単価() As String
        Get
            If 99 = Intサービス種類 Then
                ' When the unit is anything but 3, the master record for 保険外コード is fetched from
                ' mCashManager. A master with a non-empty 課金コード overrides the stored price with
                ' its 金額. Unit 3, or a master without a charge code, falls back to slot 08.
                If 3 <> fc.ToInt(対象_99_サービス単位) Then
                    Dim aデータ_登録_保険外サービス As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(対象_99_保険外コード)
                    If "" <> aデータ_登録_保険外サービス.課金コード Then
                        Return aデータ_登録_保険外サービス.金額
                    End If
                End If
                Return Replace(対象_個別項目08, "単価：", "")
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目08 = "単価：" & value
            End If
        End Set
    End Property
    Public Property 対象_99_保険外事業所名() As String
        Get
            Return IIf(99 = Intサービス種類, Replace(対象_個別項目09, "名称：", ""), "")
        End Get
        Set(ByVal value As String)
            If 99 = Intサービス種類 Then
                対象_個別項目09 = "名称：" & value
            End If
        End Set
    End Property

    Public Property Is提供票で仮の新規スケジュール As Boolean
        Get
            Return mIs提供票で仮の新規スケジュール
        End Get
        Set(ByVal value As Boolean)
            mIs提供票で仮の新規スケジュール = value
        End Set
    End Property
    Public Property IsLoad() As Boolean
        Get
            Return mIsLoad_Ado
        End Get
        Set(ByVal value As Boolean)
            mIsLoad_Ado = value
        End Set
    End Property
    Private mPK_XX居宅月間 As String

    Public Property PK_XX居宅月間() As String
        Get
            Return mPK_XX居宅月間
        End Get
        Set(ByVal value As String)
            mPK_XX居宅月間 = value
        End Set
    End Property
    ''' <summary>
    ''' A default indexed property that makes a new key on every read. It asserts that FK_XXメイン is
    ''' set, contains "_", and that the six characters after the first "_" parse to the year-month
    ''' integer of サービス開始日時. The key is built as FK_XXメイン &amp; "_" &amp; the first 8 characters of
    ''' riyosyaSimei &amp; "_" &amp; the first 6 characters of a new GUID string.
    ''' </summary>
    Default Public ReadOnly Property New_PK_XX居宅月間(ByVal riyosyaSimei As String) As String
        Get
            fc._Assert(FK_XXメイン <> "", "FK_XXメイン が、未設定")
            Dim i = InStr(FK_XXメイン, "_")
            fc._Assert(i <> 0, "メインキーが不正 - " & FK_XXメイン)
            Dim y年月 = fc.d日付関係.西暦YM_Int(サービス開始日時)
            fc._Assert(fc.ToInt(Mid(FK_XXメイン, i + 1, 6)) = y年月, "メインキーの年月と開始年月日が矛盾 - " & FK_XXメイン & " - " & サービス開始日時)

            ' The GUID part is the only element that differs between two reads with the same
            ' inputs.
            Dim iGuid = Mid(System.Guid.NewGuid.ToString, 1, 6)
            Dim iRec As String = FK_XXメイン & "_" & Mid(riyosyaSimei, 1, 8) & "_" & iGuid
            Return iRec
        End Get
    End Property
    Private mFK_XXメイン As String

    Public Property FK_XXメイン() As String
        Get
            Return mFK_XXメイン
        End Get
        Set(ByVal value As String)
            mFK_XXメイン = value
        End Set
    End Property

    Private m氏名_カナ As String  '利用者名を格納
    Public Property 氏名_カナ() As String
        Get
            Return m氏名_カナ
        End Get
        Set(ByVal value As String)
            m氏名_カナ = value
        End Set
    End Property

    Private m対象_7X_月１回_緊急時訪問 As [String]

    Public Property 対象_7X_月１回_緊急時訪問() As String
        Get
            Return Me.m対象_7X_月１回_緊急時訪問
        End Get
        Set(ByVal value As String)
            Me.m対象_7X_月１回_緊急時訪問 = value
        End Set
    End Property
    Private m対象_7X_月１回_特別管理 As [String]

    Public Property 対象_7X_月１回_特別管理() As String
        Get
            Return Me.m対象_7X_月１回_特別管理
        End Get
        Set(ByVal value As String)
            Me.m対象_7X_月１回_特別管理 = value
        End Set
    End Property
    Private m対象_13_月１回_緊急時訪問 As [String]

    Public Property 対象_13_月１回_緊急時訪問() As String
        Get
            Return Me.m対象_13_月１回_緊急時訪問
        End Get
        Set(ByVal value As String)
            Me.m対象_13_月１回_緊急時訪問 = value
        End Set
    End Property
    Private m対象_13_月１回_特別管理 As [String]

    Public Property 対象_13_月１回_特別管理() As String
        Get
            Return Me.m対象_13_月１回_特別管理
        End Get
        Set(ByVal value As String)
            Me.m対象_13_月１回_特別管理 = value
        End Set
    End Property
    Private m対象_13_月１回_退院時共同指導加算_加減算設定 As [String]

    Public Property 対象_13_月１回_退院時共同指導加算_加減算設定() As String
        Get
            Return Me.m対象_13_月１回_退院時共同指導加算_加減算設定
        End Get
        Set(ByVal value As String)
            Me.m対象_13_月１回_退院時共同指導加算_加減算設定 = value
        End Set
    End Property
    Private m対象_63_月１回_退院時共同指導加算_加減算設定 As [String]

    Public Property 対象_63_月１回_退院時共同指導加算_加減算設定() As String
        Get
            Return Me.m対象_63_月１回_退院時共同指導加算_加減算設定
        End Get
        Set(ByVal value As String)
            Me.m対象_63_月１回_退院時共同指導加算_加減算設定 = value
        End Set
    End Property
    Private m対象_14_月単位_退院日 As [DateTime]

    Public Property 対象_14_月単位_退院日() As DateTime
        Get
            Return Me.m対象_14_月単位_退院日
        End Get
        Set(ByVal value As [DateTime])
            Me.m対象_14_月単位_退院日 = value
        End Set
    End Property
    Private m対象_16_月１回_訪問指導 As [String]

    Public Property 対象_16_月１回_訪問指導() As String
        Get
            Return Me.m対象_16_月１回_訪問指導
        End Get
        Set(ByVal value As String)
            Me.m対象_16_月１回_訪問指導 = value
        End Set
    End Property
    Private m対象_16_月単位_退院日 As [DateTime]
    Public Property 対象_16_月単位_退院日() As DateTime
        Get
            Return Me.m対象_16_月単位_退院日
        End Get
        Set(ByVal value As [DateTime])
            Me.m対象_16_月単位_退院日 = value
        End Set
    End Property

    Private m対象_61_月単位_訪問介護費区分 As [String]

    Public Property 対象_61_月単位_訪問介護費区分() As String
        Get
            Return Me.m対象_61_月単位_訪問介護費区分
        End Get
        Set(ByVal value As String)
            Me.m対象_61_月単位_訪問介護費区分 = value
        End Set
    End Property

    Private m対象_61_月単位_給付単位_日割有無 As Boolean
    Public Property 対象_61_月単位_給付単位_日割有無() As Boolean
        Get
            Return Me.m対象_61_月単位_給付単位_日割有無
        End Get
        Set(ByVal value As Boolean)
            Me.m対象_61_月単位_給付単位_日割有無 = value
        End Set
    End Property

    Private m対象_63_月１回_緊急時訪問 As [String]

    Public Property 対象_63_月１回_緊急時訪問() As String
        Get
            Return Me.m対象_63_月１回_緊急時訪問
        End Get
        Set(ByVal value As String)
            Me.m対象_63_月１回_緊急時訪問 = value
        End Set
    End Property
    Private m対象_63_月１回_特別管理 As [String]

    Public Property 対象_63_月１回_特別管理() As String
        Get
            Return Me.m対象_63_月１回_特別管理
        End Get
        Set(ByVal value As String)
            Me.m対象_63_月１回_特別管理 = value
        End Set
    End Property
    Public Property 対象_63_区分_特別管理() As String
        Get
            ' Unlike the kind-specific slots, this property is not gated by Intサービス種類, so it reads
            ' and writes slot 10 for any kind.
            Return Replace(対象_個別項目10, "特別：", "")
        End Get
        Set(ByVal value As String)
            対象_個別項目10 = "特別：" & value
        End Set
    End Property
    Private m対象_64_月単位_退院日 As [DateTime]
    Public Property 対象_64_月単位_退院日() As DateTime
        Get
            Return Me.m対象_64_月単位_退院日
        End Get
        Set(ByVal value As [DateTime])
            Me.m対象_64_月単位_退院日 = value
        End Set
    End Property
    Private m対象_65_月単位_減算指定 As [String]

    Public Property 対象_65_月単位_減算指定() As String
        Get
            Return Me.m対象_65_月単位_減算指定
        End Get
        Set(ByVal value As String)
            Me.m対象_65_月単位_減算指定 = value
        End Set
    End Property

    Private m対象_65_月単位_給付単位_日割有無 As [Boolean]
    Public Property 対象_65_月単位_給付単位_日割有無() As Boolean
        Get
            Return Me.m対象_65_月単位_給付単位_日割有無
        End Get
        Set(ByVal value As Boolean)
            Me.m対象_65_月単位_給付単位_日割有無 = value
        End Set
    End Property
    Private m対象_66_月単位_減算指定 As [String]

    Public Property 対象_66_月単位_減算指定() As String
        Get
            Return Me.m対象_66_月単位_減算指定
        End Get
        Set(ByVal value As String)
            Me.m対象_66_月単位_減算指定 = value
        End Set
    End Property

    Private m対象_66_月単位_給付単位_日割有無 As [Boolean]
    Public Property 対象_66_月単位_給付単位_日割有無() As Boolean
        Get
            Return Me.m対象_66_月単位_給付単位_日割有無
        End Get
        Set(ByVal value As Boolean)
            Me.m対象_66_月単位_給付単位_日割有無 = value
        End Set
    End Property
    Private m対象_71_月単位_給付単位_日割有無 As [Boolean]

    Public Property 対象_71_月単位_給付単位_日割有無() As Boolean
        Get
            Return Me.m対象_71_月単位_給付単位_日割有無
        End Get
        Set(ByVal value As Boolean)
            Me.m対象_71_月単位_給付単位_日割有無 = value
        End Set
    End Property
    ''' <summary>
    ''' The backing field is declared below this property; placement has no effect in Visual Basic.
    ''' </summary>
    Public Property 対象_7X_月単位_減算指定() As String
        Get
            Return Me.m対象_7X_月単位_減算指定
        End Get
        Set(ByVal value As String)
            Me.m対象_7X_月単位_減算指定 = value
        End Set
    End Property
    Private m対象_7X_月単位_減算指定 As [String]
    Private m対象_7X_月単位_給付単位_日割有無 As [Boolean]
    Public Property 対象_7X_月単位_給付単位_日割有無() As Boolean
        Get
            Return Me.m対象_7X_月単位_給付単位_日割有無
        End Get
        Set(ByVal value As Boolean)
            Me.m対象_7X_月単位_給付単位_日割有無 = value
        End Set
    End Property
    Private m対象_75_月単位_減算指定 As [String]

    Public Property 対象_75_月単位_減算指定() As String
        Get
            ' The getter ignores the field the setter writes and derives the value from the code
            ' name instead. "欠" is checked before "超", so a name containing both reads "職員欠員"; a
            ' name with neither reads "なし".
            If 0 < InStr(対象_サービスコード名称, "欠") Then
                Return "職員欠員"
            ElseIf 0 < InStr(対象_サービスコード名称, "超") Then
                Return "定員超過"
            Else
                Return "なし"
            End If
        End Get
        Set(ByVal value As String)
            Me.m対象_75_月単位_減算指定 = value
        End Set
    End Property

    Private m対象_75_月単位_給付単位_日割有無 As [Boolean]
    Public Property 対象_75_月単位_給付単位_日割有無() As Boolean
        Get
            Return Me.m対象_75_月単位_給付単位_日割有無
        End Get
        Set(ByVal value As Boolean)
            Me.m対象_75_月単位_給付単位_日割有無 = value
        End Set
    End Property
    Public ReadOnly Property 表示用_事業所名(ByVal syurui As Integer) As String
        Get
            ' For kind 99, a non-empty 保険外事業所名 takes precedence over the office cache.
            If 99 = fc.ToInt(対象_サービス種類) AndAlso "" <> 対象_99_保険外事業所名 Then
                Return 対象_99_保険外事業所名
            End If
            ' The cached office is treated as found only when its PK_サービス事業者 is non-empty;
            ' otherwise "" is returned. syurui selects which per-kind name GetKobetuMeisyo
            ' returns.
            Dim aCashJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_サービス事業所)
            With aCashJigyosyo
                If "" <> .PK_サービス事業者 Then
                    Return aCashJigyosyo.GetKobetuMeisyo(syurui)
                End If
            End With
            Return ""
        End Get
    End Property
    Public ReadOnly Property 表示用_事業所名_略称() As String
        Get
            If 99 = fc.ToInt(対象_サービス種類) AndAlso "" <> 対象_99_保険外事業所名 Then
                Return 対象_99_保険外事業所名
            End If
            Dim aCashJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_サービス事業所)
            With aCashJigyosyo
                If "" <> .PK_サービス事業者 Then
                    ' The abbreviation is simply the first four characters of the cached office
                    ' name.
                    Return Mid(aCashJigyosyo.名称, 1, 4)
                End If
            End With
            Return ""
        End Get
    End Property
    Public ReadOnly Property 表示用_事業所TEL() As String
        Get
            ' Unlike the two name properties, this has no kind-99 override and always goes to the
            ' office cache.
            Dim aCashJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_サービス事業所)
            With aCashJigyosyo
                If "" <> .PK_サービス事業者 Then
                    Return aCashJigyosyo.TEL
                End If
            End With
            Return ""
        End Get
    End Property

    Public ReadOnly Property aDebugデータ内容() As String
        Get

            Dim aStr As String = ""
            aStr &= 氏名_カナ & "(" & FK_利用者 & ") "
            aStr &= FK_サービス事業所 & " "
            aStr &= fc.d日付関係.__和暦YMD_MyDate内部用(サービス開始日時)
            ' Times are printed only for schedules without a date period (Is期間あり_スケジュール False);
            ' period schedules show dates only.
            If Not Is期間あり_スケジュール Then
                aStr &= " " & fc.d日付関係.時間HM(サービス開始日時)
            End If
            aStr &= "～"
            aStr &= fc.d日付関係.__和暦YMD_MyDate内部用(サービス終了日時)
            If Not Is期間あり_スケジュール Then
                aStr &= " " & fc.d日付関係.時間HM(サービス終了日時)
            End If
            aStr &= " "
            ' The daily-rate range appears only when the start day is positive; "{0,2}"
            ' right-aligns each day number in two characters, so 5 prints as " 5".
            If 0 < 対象_XX_日割開始日 Then
                aStr &= String.Format("(日割{0,2}日～{1,2}日) ", 対象_XX_日割開始日, 対象_XX_日割終了日)
            End If

            aStr &= Mid(対象_サービス種類, 1, 2)
            ' Service kinds 5 to 9 get a bracketed tag after the two-character kind code; other
            ' kinds get none.
            If 5 = fc.ToInt(対象_サービス種類) Then
                aStr &= "【在室】"
            ElseIf 6 = fc.ToInt(対象_サービス種類) Then
                aStr &= "【面会】"
            ElseIf 7 = fc.ToInt(対象_サービス種類) Then
                aStr &= "【受診】"
            ElseIf 8 = fc.ToInt(対象_サービス種類) Then
                aStr &= "【外出】"
            ElseIf 9 = fc.ToInt(対象_サービス種類) Then
                aStr &= "【外泊】"
            End If
            aStr &= 対象_サービスコード
            aStr &= "<" & 対象_サービスコード名称 & ">"
            ' Both branches append the same 種別 text; kinds 73, 75, 76 and 77 all read it from slot
            ' 01.
            If Intサービス種類 = 73 OrElse Intサービス種類 = 75 OrElse Intサービス種類 = 77 Then
                aStr &= "【" & 対象_7X_小規模多機能_サービス種別 & "】"
            ElseIf Intサービス種類 = 76 Then
                aStr &= "【" & 対象_7X_小規模多機能_サービス種別 & "】"
            End If
            aStr &= " "
            aStr &= FK_XXメイン
            ' Kinds 17 and 67 add the product code and name.
            If (17 = fc.ToInt(対象_サービス種類) OrElse 67 = fc.ToInt(対象_サービス種類)) Then
                aStr &= " " & 対象_17_商品コード & " " & 対象_17_商品名
            End If
            ' 対象_99_単価 may trigger a master lookup, so building this string can consult
            ' mCashManager.
            If 99 = fc.ToInt(対象_サービス種類) Then
                aStr &= " 単価：" & 対象_99_単価 & " 入力事業所：" & 対象_99_保険外事業所名
            End If
            Return aStr
        End Get
    End Property
    Public ReadOnly Property a更新キー() As String
        Get
            Return Me.更新キー
        End Get
    End Property

End Class

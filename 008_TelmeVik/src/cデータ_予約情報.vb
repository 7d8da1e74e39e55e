' Keeps one room reservation: the room, stay period, user, contact and service type, plus up to
' fifty free-form service items. Each item is stored in a numbered public field as a
' caret-separated record of kind, name, value, unit price and display name. Loading copies the
' non-empty numbered fields into a private working list (index 0 always blank), and setters and
' getters work on that list. Saving compacts and sorts the list back into the fields before the
' base class writes them. Shared helpers fill a transfer-candidate combo box and its tooltip, and
' a nested class loads every reservation that overlaps a month.
Option Explicit On

Imports _A_Data = TelmeVik.cデータ_データベース

Imports _A_Data_Child = TelmeVik.cデータ_予約情報
Imports cDataClass = TelmeVik.cデータ_予約情報

Public Class cデータ_予約情報
    Inherits cデータ_基本


    Public FK_部屋コード As String
    Public 名称 As String
    Public 開始日 As DateTime
    Public 終了日 As DateTime

    Public FK_利用者 As String
    Public 利用者名 As String
    Public 性別 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 担当者コード As String
    Public 担当者名 As String

    Public 申込みケアマネ氏名 As String
    Public 申込み支援事業所名 As String
    Public 予約有効期限 As DateTime

    ''' <summary>
    ''' On load, only whether this is non-empty is checked; the transfer service is then recorded as
    ''' an addition item, and saving clears this field so the item holds the data.
    ''' </summary>
    Public 送迎区分 As String
    ''' <summary>
    ''' SaveData_Ado allows an empty FK_利用者 only while this is False, so an unconfirmed reservation
    ''' can be stored without a user.
    ''' </summary>
    Public 予約確定フラグ As Boolean

    Public ベッドの種類 As String
    Public 利用形態 As String   '個別中ならショートを含む文字とする
    Public 一括作成情報 As String
    '-----------------------------------------------

    Public Shadows Function ToString() As String
        Return aDebug
    End Function

    ''' <summary>
    ''' InStr returns 0 for a missing or empty 利用形態, so such a reservation counts as not short stay.
    ''' </summary>
    Public ReadOnly Property _pIs利用はショートステイ As Boolean
        Get
            Return 0 < InStr(利用形態, "ショート")
        End Get
    End Property

    ''' <summary>
    ''' These are properties, not fields, so the reflection-based MyPublicFieldList does not include
    ''' them; Clone copies them one by one and the database field list never includes them.
    ''' </summary>
    Public Property _pIs開始日は入所日 As Boolean
    Public Property _pIs開始日は転室日 As Boolean
    Public Property _pIs終了日は退所日 As Boolean
    Public Property _pIs終了日は転室日 As Boolean
    Public Property _p転室先_部屋ベッド情報 As String
    Public Property _p転室元_部屋ベッド情報 As String
    Public Property _p転室元_初期加算開始日 As DateTime
    Public Property _p転室元_リハビリ起算日 As DateTime

    ''' <summary>
    ''' Each holds "kind^name^value^unit price^display name", the kind being an enum項目ID name; the
    ''' two digits in the field name are the index of the matching slot in the working list, so
    ''' 初期値項目07 maps to slot 7.
    ''' </summary>
    Public 初期値項目01 As String
    Public 初期値項目02 As String
    Public 初期値項目03 As String
    Public 初期値項目04 As String
    Public 初期値項目05 As String
    Public 初期値項目06 As String
    Public 初期値項目07 As String
    Public 初期値項目08 As String
    Public 初期値項目09 As String
    Public 初期値項目10 As String
    Public 初期値項目11 As String
    Public 初期値項目12 As String
    Public 初期値項目13 As String
    Public 初期値項目14 As String
    Public 初期値項目15 As String
    Public 初期値項目16 As String
    Public 初期値項目17 As String
    Public 初期値項目18 As String
    Public 初期値項目19 As String
    Public 初期値項目20 As String
    Public 初期値項目21 As String
    Public 初期値項目22 As String
    Public 初期値項目23 As String
    Public 初期値項目24 As String
    Public 初期値項目25 As String
    Public 初期値項目26 As String
    Public 初期値項目27 As String
    Public 初期値項目28 As String
    Public 初期値項目29 As String
    Public 初期値項目30 As String
    Public 初期値項目31 As String
    Public 初期値項目32 As String
    Public 初期値項目33 As String
    Public 初期値項目34 As String
    Public 初期値項目35 As String
    Public 初期値項目36 As String
    Public 初期値項目37 As String
    Public 初期値項目38 As String
    Public 初期値項目39 As String
    Public 初期値項目40 As String
    Public 初期値項目41 As String
    Public 初期値項目42 As String
    Public 初期値項目43 As String
    Public 初期値項目44 As String
    Public 初期値項目45 As String
    Public 初期値項目46 As String
    Public 初期値項目47 As String
    Public 初期値項目48 As String
    Public 初期値項目49 As String
    Public 初期値項目50 As String

    ''' <summary>
    ''' Passing Nothing skips both the working-list setup and the column generation; the list is
    ''' then built lazily by the first method that calls s_init初期値項目リスト.
    ''' </summary>
    Sub New()
        Me.New(Nothing, "T_入居管理_入居期間管理_部屋予約情報")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        If IsNothing(itemList) = False Then
            s_init初期値項目リスト()
        End If

        ' An empty, non-null list means the caller wants the column set derived from this class,
        ' one entry per public field name.
        If itemList IsNot Nothing AndAlso itemList.Count = 0 Then
            'クラスのメンバー一覧を元に、itemList(=cItemDataリスト)を生成
            'これを元にテーブルを作成するクエリーが発行される
            Dim m_field As System.Reflection.FieldInfo
            For Each m_field In MyPublicFieldList
                With m_field
                    ModifyList(.Name)
                End With
            Next
        End If

    End Sub

    Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' The array is built only once, from a throwaway instance made with the parameterless
            ' constructor, which does not touch MyPublicFieldList again, so there is no recursion.
            ' GetFields without flags returns public instance fields only, so the private working
            ' list is not part of it.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_予約情報).GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    '-----------------------------------------------
    Public Function Clone() As cデータ_予約情報
        Dim a As Integer
        Dim kk As New cデータ_予約情報()
        a = 0
        ' Copies every public field, including the fifty numbered item fields, by reflection; the
        ' list copy and the property copies below cover what reflection misses.
        For Each m_field As System.Reflection.FieldInfo In MyPublicFieldList
            With m_field
                .SetValue(kk, .GetValue(Me))
            End With
        Next

        '-複製
        '+********************************************************

        If Me.初期値項目リスト IsNot Nothing Then
            ' A new list is built so that item edits on the copy do not change the original's
            ' working list.
            kk.初期値項目リスト = New List(Of String)
            For Each s As String In Me.初期値項目リスト
                kk.初期値項目リスト.Add(s)
            Next
        End If

        kk._pIs開始日は入所日 = Me._pIs開始日は入所日
        kk._pIs開始日は転室日 = Me._pIs開始日は転室日
        kk._pIs終了日は退所日 = Me._pIs終了日は退所日
        kk._pIs終了日は転室日 = Me._pIs終了日は転室日
        kk._p転室先_部屋ベッド情報 = Me._p転室先_部屋ベッド情報
        kk._p転室元_部屋ベッド情報 = Me._p転室元_部屋ベッド情報
        kk._p転室元_初期加算開始日 = Me._p転室元_初期加算開始日
        kk._p転室元_リハビリ起算日 = Me._p転室元_リハビリ起算日

        '-*******************************************************

        Return kk
    End Function
#Region " --- debug用 : Me.aDebug --- "

    Public ReadOnly Property aDebug() As String
        Get
            ' 予約確定フラグ appears as the Boolean's text, and dates go through the Japanese-era
            ' formatter without its optional flag.
            Return FK_部屋コード & "(" & 名称 & ") " & 利用者名 & " " & 性別 & " 確定：" & 予約確定フラグ & " " & d日付関係.和暦YMD(開始日, False) & " ～ " & d日付関係.和暦YMD(終了日, False) & " 予約担当者：" & 担当者名 & " ベッドの種類:" & ベッドの種類 & " 利用形態：" & 利用形態
        End Get
    End Property

#End Region

    Public ReadOnly Property a更新キー() As String
        Get
            Return Me.更新キー
        End Get
    End Property

    Public ReadOnly Property en性別() As en.部屋情報_性別
        Get
            ' "男" is tested first, so a value that contains both characters gives 男性; a value that
            ' contains neither, or a missing value, gives 不明.
            If 0 < InStr(性別, "男") Then
                Return en.部屋情報_性別.男性
            ElseIf 0 < InStr(性別, "女") Then
                Return en.部屋情報_性別.女性
            End If
            Return en.部屋情報_性別.不明
        End Get
    End Property

    Public ReadOnly Property en送迎区分() As en.送迎加算_タイプ
        Get
            Dim i単価 As String = Nothing
            Dim i名称 As String = Nothing
            ' Reads the 送迎加算 addition item and maps its value through ToInt: 2, 3 and 4 pick the
            ' three transfer types and anything else gives なし. The two output variables start as
            ' Nothing, so f_GetString初期値項目 leaves them unset.
            Select Case f_GetString初期値項目(_A_Data_Child.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, i単価, i名称).ToInt(False)
                Case 2
                    Return en.送迎加算_タイプ.送迎
                Case 3
                    Return en.送迎加算_タイプ.迎え
                Case 4
                    Return en.送迎加算_タイプ.送り
                Case Else
                    Return en.送迎加算_タイプ.なし
            End Select
        End Get
    End Property
    Public Overrides Function LoadData_Ado(adoObj As cAdo) As Boolean
        ' The item list is rebuilt only after a successful base load, because it is parsed from
        ' the field values that the load just filled.
        Dim b As Boolean = MyBase.LoadData_Ado(adoObj)
        If b = False Then Return b
        Me.f_Load初期値項目リスト()
        Return b
    End Function
    Public Overrides Function SaveData_Ado(adoObj As cAdo, isNew As Boolean) As Boolean
        ' Must run before the base save so the numbered fields hold the compacted, sorted items
        ' when they are written.
        f_Save初期値リスト()
        ' Passes when a room code is set and either a user is set or the reservation is
        ' unconfirmed.
        _Assert(("" <> FK_部屋コード AndAlso ("" <> FK_利用者 OrElse 予約確定フラグ = False)) = True, "FK_部屋コードまたはFK_利用者がNULL")

        Return MyBase.SaveData_Ado(adoObj, isNew)
    End Function
    '--------------------------------------------------------------------------------
    Public Function f_Load初期値項目リスト() As Boolean
        ' Does nothing if the list already exists; loaded items then go only into its remaining
        ' blank slots.
        s_init初期値項目リスト()

        For Each m_field As System.Reflection.FieldInfo In MyPublicFieldList
            With m_field
                ' Matches each 初期値項目NN field by name; the private list field is not among these
                ' fields.
                If 0 < InStr(.Name, "初期値項目") Then
                    Dim oneItemStr As String = .GetValue(Me)
                    ' Old addition names are rewritten to the current enum name, replacing only
                    ' the first occurrence, and stored back into the field so the next save keeps
                    ' the new name.
                    If 0 < InStr(oneItemStr, "緊急短期入所ネットワーク加算") Then
                        oneItemStr = Replace(oneItemStr, "緊急短期入所ネットワーク加算", c利用者_プロパティ.enum加減算名称.緊急短期入所受入加算.ToString, 1)
                        .SetValue(Me, oneItemStr)
                    End If
                    If 0 < InStr(oneItemStr, "緊急短期入所加算") Then
                        oneItemStr = Replace(oneItemStr, "緊急短期入所加算", c利用者_プロパティ.enum加減算名称.緊急短期入所受入加算.ToString, 1)
                        .SetValue(Me, oneItemStr)
                    End If


                    '-----------------------------------------
                    ' "加算^緊急短期入所ネットワーク加算^1^"
                    Dim sa() As String = Split(oneItemStr, _項目セパレート文字)
                    ' Only addition items are checked against the enum; 付帯 and 居住 names are free
                    ' text.
                    If sa(0) = _A_Data_Child.enum項目ID.加算.ToString Then
                        _Assert("" <> f_find加算名称(sa(1)), .Name & " の項目名が不正 - " & sa(1))
                    End If

                    Dim ix As Integer = 0
                    ' Each item goes into the first blank slot from index 1, so field order gives
                    ' list order with gaps closed. If all fifty slots are taken, ix ends at Count
                    ' (51) and the assertion below fires.
                    For ix = 1 To Me.初期値項目リスト.Count - 1
                        If "" = 初期値項目リスト.Item(ix) Then
                            初期値項目リスト.Item(ix) = oneItemStr
                            Exit For
                        End If
                    Next
                    _Assert(ix < 初期値項目リスト.Count, "初期値項目リスト オーバーフロー - " & CStr(Me.初期値項目リスト.Count - 1) & "番目=" & Me.初期値項目リスト.Item(Me.初期値項目リスト.Count - 1))
                End If
            End With
        Next

        If "" <> 送迎区分 Then
            ' Rewrites the 送迎加算 item as the enum value plus one, a dot and the enum name, using
            ' the transfer type en送迎区分 reads from the list just built.
            Me.f_Set追加または変更(_A_Data_Child.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, CStr(Me.en送迎区分 + 1) & "." & Me.en送迎区分.ToString, "", "")

        End If

        Return True
    End Function
    Private Function f_find加算名称(ByVal i名称 As String) As String
        ' Returns the name unchanged when it equals the name of an enum加減算名称 member, otherwise an
        ' empty string, so callers test for "".
        For Each en As c利用者_プロパティ.enum加減算名称 In [Enum].GetValues(GetType(c利用者_プロパティ.enum加減算名称))
            If i名称 = en.ToString Then
                Return i名称
            End If
        Next
        Return ""
    End Function
    Public Function f_Save初期値リスト() As Boolean
        s_init初期値項目リスト()

        Dim w初期値項目リスト2 As New List(Of String)
        ' The leading blank keeps list index equal to field number, as in the working list.
        w初期値項目リスト2.Add("")
        '先ずは、項目名に加算が含まれる項目をセットする
        For Each Str As String In 初期値項目リスト
            Dim 項目s() As String = Split(Str, _項目セパレート文字)
            ' Padding to eleven elements lets short or empty records be indexed up to sa(4)
            ' without an out-of-range error.
            ReDim Preserve 項目s(10)

            If _A_Data_Child.enum項目ID.加算.ToString = 項目s(0) Then
                w初期値項目リスト2.Add(Str)
            End If

        Next
        '--------------------------------------------
        '次に、付帯項目
        For Each Str As String In 初期値項目リスト
            Dim 項目s() As String = Split(Str, _項目セパレート文字)
            ReDim Preserve 項目s(10)

            If _A_Data_Child.enum項目ID.付帯.ToString = 項目s(0) Then

                ' 付帯 and 居住 items whose value ToInt gives as 0 are dropped here, freeing slots;
                ' addition items are kept whatever their value, and 不明 or blank items are dropped.
                If 0 = 項目s(2).ToInt(False) Then
                    Continue For
                End If
                w初期値項目リスト2.Add(Str)
            End If

        Next
        '--------------------------------------------
        '次に、居住項目
        For Each Str As String In 初期値項目リスト
            Dim 項目s() As String = Split(Str, _項目セパレート文字)
            ReDim Preserve 項目s(10)

            If _A_Data_Child.enum項目ID.居住.ToString = 項目s(0) Then
                If 0 = 項目s(2).ToInt(False) Then
                    Continue For
                End If
                w初期値項目リスト2.Add(Str)
            End If
        Next
        '最後は不明が残る



        w初期値項目リスト2.Sort()

        ' The sort runs first, and the empty string sorts before any text, so the blank stays at
        ' index 0 and the kind-by-kind add order is replaced by text order. The list is then
        ' padded with blanks to the working list's length so every numbered field finds a slot.
        For i As Integer = w初期値項目リスト2.Count To 初期値項目リスト.Count - 1
            w初期値項目リスト2.Add("")
        Next

        For Each m_field As System.Reflection.FieldInfo In MyPublicFieldList
            With m_field
                If 0 < InStr(.Name, "初期値項目") Then
                    ' Characters 6 and 7 of the field name are its two digits; 初期値項目12 writes slot
                    ' 12. Only the fields change; the working list keeps its order and dropped
                    ' items.
                    Dim no_int As Integer = Mid(.Name, 6, 2).ToInt(False)
                    .SetValue(Me, w初期値項目リスト2.Item(no_int))
                End If
            End With
        Next


        '+***************************************************
        '2013.09.17暫定対策
        '画面ごとのクラスへの直接参照中。
        '現状、送迎区分のみ。
        'これをやめたら、下の送迎区分クリアもやめる。
        '
        '＜項目追加ルール＞
        '画面で直接連動させている項目(ただし、項目名は上書きして使う)以外のクラスメンバーに対して直接項目セットをしない。
        '皆、「初期値項目」へ。
        '項目名が意味をなさない場合は上書きもしていいから、項目名がわかるようにする。
        '-*************************************************************
        送迎区分 = ""


        Return True
    End Function
    Public Shared ReadOnly Property _項目セパレート文字() As String
        Get
            ' Record separator used for every item string and for the lists the helpers return;
            ' item values must not contain it.
            Return "^"
        End Get
    End Property
    '---------------------------------------------------
    Private 初期値項目リスト As List(Of String)
    Public Function f_Set追加または変更(ByVal i項目ID As _A_Data_Child.enum項目ID _
                                        , ByVal i項目名またはコード As String _
                                        , ByVal i値 As String _
                                        , Optional ByVal i単価 As String = "" _
                                        , Optional ByVal i名称 As String = "" _
                                        ) As Integer

        s_init初期値項目リスト()

        ' Holds the first occupied slot whose value counts as "off"; it is reused only when the
        ' list has no blank slot.
        Dim 付帯取得中flag As Integer = 0
        For i As Integer = 1 To Me.初期値項目リスト.Count - 1
            If "" <> 初期値項目リスト.Item(i) Then

                Dim sa() As String = Split(Me.初期値項目リスト.Item(i), _項目セパレート文字)
                ReDim Preserve sa(10)
                ' Matching uses kind and name only; unit price and display name are replaced by
                ' the new arguments, and empty defaults clear them.
                If i項目ID.ToString = sa(0) AndAlso i項目名またはコード = sa(1) Then

                    Me.初期値項目リスト(i) = sa(0) & _項目セパレート文字 & sa(1) & _項目セパレート文字 & i値 & _項目セパレート文字 & i単価 & _項目セパレート文字 & i名称

                    '2013.09.25 居住加算が2件あるのに気付いた。付帯に書きつつも居住データの設定をしていた。

                    '同じ項目がある場合、消さなきゃ
                    For j As Integer = i + 1 To Me.初期値項目リスト.Count - 1

                        ' Blanks any later slots with the same kind and name, so after an update
                        ' only the first match remains.
                        Dim sa2() As String = Split(Me.初期値項目リスト.Item(j), _項目セパレート文字)
                        ReDim Preserve sa2(10)
                        If i項目ID.ToString = sa2(0) AndAlso i項目名またはコード = sa2(1) Then
                            Me.初期値項目リスト(j) = ""
                        End If
                    Next

                    Return i
                End If

                ' A slot whose value is 0 or fails f_IsBoolean値, such as "付帯^X^0^^", counts as
                ' unused and may be taken over.
                If (0 = sa(2).ToInt(False) OrElse Not f_IsBoolean値(sa(2))) Then
                    '既存がないかもしれない
                    If 0 = 付帯取得中flag Then
                        付帯取得中flag = i
                    End If
                End If
                Continue For
            End If

            ' Reached at the first blank slot, so a new item goes there; occupied slots after it
            ' are not searched for a match.
            If _A_Data_Child.enum項目ID.加算 = i項目ID Then
                _Assert("" <> f_find加算名称(i項目名またはコード), "加算名が未定義 - " & i項目名またはコード)
            End If

            '新規に設定
            Me.初期値項目リスト(i) = i項目ID.ToString _
                                        & _項目セパレート文字 & i項目名またはコード _
                                        & _項目セパレート文字 & i値 _
                                        & _項目セパレート文字 & i単価 _
                                        & _項目セパレート文字 & i名称
            Return i
        Next
        ' Only when every slot is occupied and none matched is the first "off" item overwritten,
        ' so its old content is lost.
        If 0 < 付帯取得中flag Then
            Me.初期値項目リスト(付帯取得中flag) = i項目ID.ToString _
                                        & _項目セパレート文字 & i項目名またはコード _
                                        & _項目セパレート文字 & i値 _
                                        & _項目セパレート文字 & i単価 _
                                        & _項目セパレート文字 & i名称
            Return 付帯取得中flag
        End If

        ' The fifty-slot limit is reached; 0 returns the blank header slot index, which no
        ' numbered field maps to.
        _Assert(False, "初期値項目リスト50件オーバー")

        Return 0
    End Function

    Public Function f_GetString初期値項目(ByVal i項目ID As _A_Data_Child.enum項目ID, ByVal i項目名またはコード As String, Optional ByRef o単価 As String = Nothing, Optional ByRef o名称 As String = Nothing) As String
        s_init初期値項目リスト()
        ' An output is reset and filled only when the caller's variable is non-Nothing on entry; a
        ' variable passed as Nothing stays Nothing.
        If o単価 IsNot Nothing Then o単価 = ""
        If o名称 IsNot Nothing Then o名称 = ""
        For i As Integer = 1 To Me.初期値項目リスト.Count - 1
            If "" <> 初期値項目リスト.Item(i) Then

                Dim sa() As String = Split(Me.初期値項目リスト.Item(i), _項目セパレート文字)
                ReDim Preserve sa(10)
                ' Returns the value of the first item with this kind and name, or "" when there is
                ' none.
                If i項目ID.ToString = sa(0) AndAlso i項目名またはコード = sa(1) Then
                    If o単価 IsNot Nothing Then o単価 = sa(3)
                    If o名称 IsNot Nothing Then o名称 = sa(4)
                    Return sa(2)
                End If
            End If
        Next
        Return ""
    End Function
    Private Function f_IsBoolean値(ByVal i文字列 As String) As Boolean

        ' "あり" anywhere, or exactly "1", counts as on; "なし", "0" and "" count as off.
        If 0 < InStr(i文字列, "あり") Then
            Return True
        End If

        If "1" = i文字列 Then
            Return True
        End If

        ' Other values count as on when ToInt gives 2 or more, as with the transfer codes.
        If 2 <= i文字列.ToInt(False) Then
            Return True
        End If

        Return False
    End Function
    Public Function f_GetBoolean初期値項目(ByVal i項目ID As _A_Data_Child.enum項目ID, ByVal i項目名またはコード As String, Optional ByRef o単価 As String = Nothing, Optional ByRef o名称 As String = Nothing) As Boolean

        ' A missing item gives "", which is off.
        Dim v As String = f_GetString初期値項目(i項目ID, i項目名またはコード, o単価, o名称)

        Return f_IsBoolean値(v)

    End Function
    Public Function f_Make付帯サービスあり_リスト() As List(Of String)
        Dim r As New List(Of String)
        s_init初期値項目リスト()
        For i As Integer = 1 To Me.初期値項目リスト.Count - 1
            Dim sa() As String = Split(Me.初期値項目リスト.Item(i), _項目セパレート文字)
            ReDim Preserve sa(10)
            If _A_Data_Child.enum項目ID.付帯.ToString <> sa(0) Then
                Continue For
            End If
            ' Keeps 付帯 items whose value ToInt gives as positive and returns them as "name^value".
            If 0 < sa(2).ToInt(False) Then
                r.Add(sa(1) & _項目セパレート文字 & sa(2))
            End If
        Next
        Return r
    End Function
    Public Function f_Make居住サービスあり_リスト() As List(Of String)
        Dim r As New List(Of String)
        s_init初期値項目リスト()
        For i As Integer = 1 To Me.初期値項目リスト.Count - 1
            Dim sa() As String = Split(Me.初期値項目リスト.Item(i), _項目セパレート文字)
            ReDim Preserve sa(10)
            If _A_Data_Child.enum項目ID.居住.ToString <> sa(0) Then
                Continue For
            End If
            ' 居住 items also carry their unit price, so each entry is "name^value^unit price".
            If 0 < sa(2).ToInt(False) Then
                r.Add(sa(1) & _項目セパレート文字 & sa(2) & _項目セパレート文字 & sa(3))
            End If
        Next
        Return r
    End Function
    Private Sub s_init初期値項目リスト()
        ' Builds the list only once per instance; later calls keep its contents.
        If Me.初期値項目リスト IsNot Nothing Then
            Return
        End If

        Me.初期値項目リスト = New List(Of String)
        ' Slot 0 is a permanent blank so slot numbers equal the field digits; f_max becomes the
        ' largest field number, 50 here, giving 51 entries.
        Me.初期値項目リスト.Add("")
        Dim f_max As Integer = 1

        For Each pf As System.Reflection.FieldInfo In cデータ_予約情報.MyPublicFieldList
            If 0 < InStr(pf.Name, "初期値項目") Then
                ' Mid from character 6 takes the digits after the five-character prefix "初期値項目".
                If f_max < Mid(pf.Name, 6).ToInt(False) Then
                    f_max = Mid(pf.Name, 6).ToInt(False)
                End If
            End If
        Next
        For i As Integer = 1 To f_max
            Me.初期値項目リスト.Add("")
        Next
    End Sub

    Public Shared Sub s_MakeCombo転室利用者候補リスト(ByVal ioCombo As ComboBox, ByVal i開始日 As Date, ByVal i全部屋予約データ_リスト As List(Of cデータ_予約情報))
        'Combo表示
        With ioCombo.Items
            .Clear()
            ' The first entry has an empty key so a caller can tell when no user has been chosen.
            .Add(New cComboData("(転室対象の利用者を選択してください)", ""))
            For Each a As cデータ_予約情報 In i全部屋予約データ_リスト
                With a
                    '希望の開始日の時点にいない人は表示しない
                    If d日付関係.Isお互いの期間が重なっている(.開始日, .終了日, i開始日, i開始日, True) Then
                        ' Only reservations whose period overlaps the single day i開始日 are listed.
                        Dim 表示色 As Color = Color.Black

                        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                        ' A reservation without a user key shows the name typed into the
                        ' reservation.
                        If "" = .FK_利用者 Then
                            利用者.Sei = .利用者名
                        End If

                        Dim 事前設定_new As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)
                        '+***************************************************************************

                        Dim 名称 As String = ""
                        名称 = 名称 & s文字関係.Mid_半角文字数指定(利用者.simei & "              ", 15, False)
                        名称 = 名称 & " " & 事前設定_new.棟名
                        名称 = 名称 & " " & 事前設定_new.フロア情報
                        名称 = 名称 & " " & 事前設定_new.部屋名称
                        ' The combo value is the record's 更新キー, which s_MakeCombo転室利用者ツールチップ uses
                        ' to find the same reservation.
                        Dim T = New cComboData(名称, .更新キー)

                        '+***************************************************************************

                        ioCombo.Items.Add((T))
                    End If
                End With
            Next
        End With
    End Sub

    Public Shared Function s_MakeCombo転室利用者ツールチップ(ByVal i予約データ_更新キー As String, ByVal i全部屋予約データ_リスト As List(Of cデータ_予約情報)) As String
        Dim w_ToolTip As String = ""
        For Each a As cデータ_予約情報 In i全部屋予約データ_リスト
            With a
                ' Uses the first reservation with this key; an unmatched key returns an empty
                ' string.
                If .更新キー = i予約データ_更新キー Then
                    Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                    Dim 事前設定_new As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)

                    Dim 入所_or_ショート_ As String = ""
                    ' The stay-type label appears only in the 老健 and 特養 editions and is empty
                    ' otherwise.
                    If (Is老健版 OrElse Is特養版) Then
                        If 0 < InStr(.利用形態, "ショート") Then
                            入所_or_ショート_ = "【ショート】"
                        Else
                            入所_or_ショート_ = "【入所】　　"
                        End If
                    End If
                    w_ToolTip = w_ToolTip & "  " & 利用者.simei
                    w_ToolTip = w_ToolTip & " <" & 利用者.seibetu & ">"
                    w_ToolTip = w_ToolTip & vbCr & 入所_or_ショート_ & " 期間：" & d日付関係.和暦YMD(.開始日, False) & " ～ " & d日付関係.和暦YMD(.終了日, False)
                    w_ToolTip = w_ToolTip & vbCr & 事前設定_new.棟名
                    w_ToolTip = w_ToolTip & " " & 事前設定_new.フロア情報
                    ' The last character of the room code is passed to ベッド情報 to get the bed text.
                    w_ToolTip = w_ToolTip & " " & 事前設定_new.部屋名称 & "(" & 事前設定_new.ベッド情報(Mid(.FK_部屋コード, Len(.FK_部屋コード))) & ")"
                    '+***************************************************************************
                    Exit For
                End If
            End With
        Next

        Return w_ToolTip
    End Function
#Region " --- 初期値項目取得 --- "

    Public Function f_Make初期値項目リスト(ByVal i初期値項目ID As _A_Data_Child.enum項目ID) As List(Of String)
        Dim r As New List(Of String)
        s_init初期値項目リスト()
        For Each s As String In Me.初期値項目リスト
            Dim sa() As String = Split(s, _項目セパレート文字)
            ReDim Preserve sa(10)
            ' Compares the kind segment as text, so blank slots, whose kind is "", never match.
            If sa(0) = i初期値項目ID.ToString Then
                r.Add(s)
            End If
        Next
        Return r
    End Function
#End Region
#Region " --- ログ用 --- "

    Public Function f_Makeログ用_初期値項目内容() As String
        Dim r As String = ""
        ' Uses the working list without building it first, so it needs a load, a list-taking
        ' constructor or an item method called beforehand. Blank slots are skipped, giving a
        ' comma-joined list of the stored records.
        For Each s As String In Me.初期値項目リスト
            If "" = s Then
                Continue For
            End If

            If "" <> r Then
                r = r & ","
            End If

            r = r & s
        Next
        Return r
    End Function
#End Region

    Public Class c部屋予約情報
        Private m全部屋情報リスト As List(Of cデータ_予約情報)
        ''' <summary>
        ''' Loads, at construction, every reservation that overlaps the given YYYYMM month, using
        ''' the shared connection when none is passed.
        ''' </summary>
        Public Sub New(ByVal i対象年月YYYYMM_Int As Integer, Optional adoObj As cAdo = Nothing)
            If adoObj Is Nothing Then adoObj = AdoObj_Seq
            Me.m全部屋情報リスト = New List(Of cデータ_予約情報)

            Dim t対象年月開始日 As DateTime = d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int)
            Dim t対象年月最終日 As DateTime = d日付関係.月末(t対象年月開始日)

            ' The three tests cover every overlap: month start inside a reservation, month end
            ' inside it, or a reservation starting inside the month. A stay beginning the month
            ' before and ending mid-month matches on the first test.
            Dim 期間内にある予約データを取得するSQL As String = String.Format("('{0}' Between [開始日] And [終了日] Or '{1}' Between [開始日] And [終了日] Or [開始日] Between '{0}' And '{1}')", t対象年月開始日, t対象年月最終日)
            For Each rowAdo As cAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", 期間内にある予約データを取得するSQL, "", adoObj)
                Dim o As New cデータ_予約情報
                o.LoadData_Ado(rowAdo)
                Me.m全部屋情報リスト.Add(o)
            Next
        End Sub
        Public Function f_Find部屋情報(ByVal iFK_利用者 As String) As cデータ_予約情報
            If Me.m全部屋情報リスト Is Nothing Then
            Else
                For Each a As cデータ_予約情報 In Me.m全部屋情報リスト
                    If a Is Nothing Then Continue For
                    ' Returns the first reservation for the user in load order, or Nothing when
                    ' there is none.
                    If a.FK_利用者 = iFK_利用者 Then
                        Return a
                    End If
                Next
            End If
            Return Nothing
        End Function
    End Class
    ''' <summary>
    ''' The names are stored as text in each item's first segment, so renaming a member stops
    ''' existing stored records from matching.
    ''' </summary>
    Public Enum enum項目ID
        不明
        加算
        付帯
        居住
    End Enum

End Class

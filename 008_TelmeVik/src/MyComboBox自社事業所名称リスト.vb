''' <summary>
''' A ComboBox of the company's own offices. jd_NameList holds a blank entry at index 0 and then one
''' entry per shown item, so item i matches jd_NameList(i + 1). Every _Selected property and
''' SelectItemBy事業所PK_Key rely on that offset. _InitCombo or _InitCombo_認証適用後 rebuild both lists
''' from mCashManager data. _SeletetedIndexBy業務モード then chooses the starting item and, in 居住 mode,
''' may append a facility entry.
''' </summary>
Public Class MyComboBox自社事業所名称リスト
    Inherits System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Index 0 is always the blank placeholder; every later entry has a matching combo item at one
    ''' position lower.
    ''' </summary>
    Private jd_NameList As New List(Of データ_事業所名称リスト)


    ''' <summary>
    ''' With no selection, SelectedIndex is -1 and this reads the placeholder at index 0, returning
    ''' its empty or Nothing name instead of throwing.
    ''' </summary>
    Public ReadOnly Property _GetSelected事業所名称() As String
        Get
            Return jd_NameList.Item(Me.SelectedIndex + 1).事業所名称
        End Get
    End Property
    Public ReadOnly Property _GetSelected事業所PK_Key() As String
        Get
            Return jd_NameList.Item(Me.SelectedIndex + 1).PK_事業所番号
        End Get
    End Property

    Public ReadOnly Property _Selected住宅施設() As Boolean
        Get
            ' _SeletetedIndexBy業務モード gives the facility entry 5 and _InitCombo_認証適用後 gives
            ' it 0; both carry the facility flag, which slot entries never do.
            Return jd_NameList.Item(Me.SelectedIndex + 1).Is施設名称
        End Get
    End Property
    Public ReadOnly Property _SelectedIs施設名称() As Boolean
        Get
            Return jd_NameList.Item(Me.SelectedIndex + 1).Is施設名称 = True
        End Get
    End Property

    ''' <summary>
    ''' Scans company slots 0 to 99. It keeps the first named slot for each PK, inserts the blank
    ''' placeholder, then adds a combo item for every named entry. It also resets 自社支援事業所Index to -1
    ''' before searching for slot 43's office.
    ''' </summary>
    Public Sub _InitCombo()

        With Me
            Dim i As Integer
            ' Items and jd_NameList are both rebuilt on each call.
            .Items.Clear()
            Me.jd_NameList.Clear()
            Me.自社支援事業所Index = -1

            For i = 0 To 99
                Dim isContain As Boolean = False
                For Each jd_Tiem As データ_事業所名称リスト In Me.jd_NameList
                    ' Deduplication is by PK only. The first named slot with an empty PK is
                    ' added; later empty-PK slots are skipped. The slot index i is stored as
                    ' サービス番号.
                    If jd_Tiem.PK_事業所番号 = mCashManager.Get自社情報.自己_PK_事業者リスト(i) Then
                        isContain = True
                    End If
                Next

                ' A slot with an empty name is never listed, even when its PK is new.
                If isContain = False AndAlso mCashManager.Get自社情報.自己_事業所名称リスト(i) <> "" Then
                    Me.jd_NameList.Add(New データ_事業所名称リスト(mCashManager.Get自社情報.自己_事業所名称リスト(i), mCashManager.Get自社情報.自己_PK_事業者リスト(i), i))
                End If
            Next

            ' The placeholder is inserted only after the scan, so the PK check above never
            ' compares against it.
            Me.jd_NameList.Insert(0, New データ_事業所名称リスト("", "", 0))

            For Each jd_Time As データ_事業所名称リスト In Me.jd_NameList
                If jd_Time.事業所名称 <> "" Then
                    ' Display text is the office number looked up by PK, a space, and the name.
                    ' The stored value is the name alone.
                    Dim c自社支所 As New cComboData(mCashManager.Get_サービス事業所情報_PK_Key(jd_Time.PK_事業所番号).事業所番号 & " " & jd_Time.事業所名称, jd_Time.事業所名称)
                    .Items.Add(c自社支所)
                End If

                If jd_Time.PK_事業所番号 = mCashManager.Get自社情報.自己_PK_事業者リスト(43) Then
                    ' Points at the item of slot 43's office, which an earlier slot with the same PK
                    ' may have listed; it stays -1 when that office has no named slot.
                    Me.自社支援事業所Index = .Items.Count - 1
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' 自社事業所リストコンボを初期化します。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub _InitCombo_認証適用後()
        ' Unlike _InitCombo, this leaves 自社支援事業所Index unchanged.
        With Me
            .Items.Clear()
            Me.jd_NameList.Clear()

            ' The placeholder is added with a Nothing name through allowNullOrEmpty, which keeps
            ' the i + 1 mapping.
            Me.Add事業所ListIfNotExists(Nothing, Nothing, 0, False, True)

            Dim 自社情報 As cデータ_登録_自社情報 = mCashManager.Get自社情報()
            Dim Wk_cashジギョウショ As cCashJigyosyo
            Dim WkPK事業所番号 As String
            Dim WkPK事業所番号2 As String

            ' Only slots 11 to 99 whose post-authentication FK is non-empty are used. The PK
            ' itself comes from the company info for the same slot.
            For i As Integer = 11 To 99
                WkPK事業所番号2 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i)
                If "" = WkPK事業所番号2 Then
                    'あるときは自社事業所以外　　表示しない
                    Continue For
                End If

                WkPK事業所番号 = 自社情報.自己_PK_事業者リスト(i)
                Wk_cashジギョウショ = mCashManager.Get_サービス事業所情報_PK_Key(WkPK事業所番号)
                ' Up to three entries per slot: short name, formal name and per-slot name. Each is
                ' skipped if empty or if an entry with the same PK and name already exists, so
                ' identical short and formal names give one entry. Only the per-slot name records
                ' i as サービス番号.
                Add事業所ListIfNotExists(Wk_cashジギョウショ.名称, WkPK事業所番号, 0, False, False)
                Add事業所ListIfNotExists(Wk_cashジギョウショ.正式名称, WkPK事業所番号, 0, False, False)
                Add事業所ListIfNotExists(Wk_cashジギョウショ.GetKobetuMeisyo(i), WkPK事業所番号, i, False, False)
            Next


            For Each jd_Time As データ_事業所名称リスト In Me.jd_NameList
                If jd_Time.事業所名称 <> "" Then
                    Dim c自社支所 As New cComboData(mCashManager.Get_サービス事業所情報_PK_Key(jd_Time.PK_事業所番号).事業所番号 & " " & jd_Time.事業所名称, jd_Time.事業所名称)
                    .Items.Add(c自社支所)
                End If
            Next

            '住宅施設を追加
            If Me.Add事業所ListIfNotExists(自社情報.施設_名称, Space(11), 0, True, False) Then
                .Items.Add(New cComboData(自社情報.施設_名称, 自社情報.施設_名称))
            End If

        End With
    End Sub
    ''' <summary>
    ''' jd_NameListに追加されたか否か戻します
    ''' </summary>
    ''' <returns>追加したならTrue、しなかったらFalse</returns>
    ''' <remarks></remarks>
    Private Function Add事業所ListIfNotExists(ByVal 事業所名称 As String, ByVal PK_事業所番号 As String, ByVal サービス番号 As Integer, ByVal is施設名称 As Boolean, ByVal allowNullOrEmpty As Boolean) As Boolean
        '事業所名称があるときのみ追加！！
        If allowNullOrEmpty = False AndAlso String.IsNullOrEmpty(事業所名称) Then Return False

        ' An entry counts as a duplicate only when both PK and name match. The same PK with a
        ' different name is still added. VB's = treats Nothing and "" as equal here.
        For Each Time As データ_事業所名称リスト In jd_NameList
            If Time.PK_事業所番号 = PK_事業所番号 Then        'あるときは一意のPeyや名称はいるか
                If Time.事業所名称 = 事業所名称 Then
                    '一致するときは完全一致　　追加しない
                    Return False
                End If
            End If
        Next

        Me.jd_NameList.Add(New データ_事業所名称リスト(事業所名称, PK_事業所番号, サービス番号, is施設名称))
        Return True
    End Function

    ''' <summary>
    ''' 居宅支援 mode selects the index recorded by _InitCombo. 居住 mode with a facility name appends the
    ''' facility entry once and selects it. Every other case selects defaultIndex.
    ''' </summary>
    Public Sub _SeletetedIndexBy業務モード(Optional ByVal defaultIndex As Integer = 0)
        With Me
            If fc.Is居宅支援モード Then
                ' Stays 0 if _InitCombo never ran; it is -1 when that method found no named slot 43.
                .SelectedIndex = Me.自社支援事業所Index

            Else
                If fc.Is居住モード Then
                    If mCashManager.Get自社情報.施設_名称 <> "" Then
                        ' The facility entry and item are added only once. Space(11) is the facility
                        ' PK that SelectItemBy事業所PK_Key skips for non-facility lookups.
                        If Me.Add事業所ListIfNotExists(mCashManager.Get自社情報.施設_名称, Space(11), 5, True, False) Then
                            .Items.Add(New cComboData(Space(11) & mCashManager.Get自社情報.施設_名称, mCashManager.Get自社情報.施設_名称))
                        End If
                        Me.SelectItemBy事業所PK_Key(Space(11), True, mCashManager.Get自社情報.施設_名称)
                        Exit Sub
                    End If
                End If

                ' A negative defaultIndex leaves the current selection as it is.
                If defaultIndex >= 0 Then .SelectedIndex = defaultIndex
            End If
        End With
    End Sub

    ''' <summary>
    ''' In facility mode any facility entry is a candidate, regardless of the key. Otherwise the
    ''' candidates are non-facility entries whose PK equals the key. The candidate whose name equals
    ''' 事業所名 is preferred, then the first candidate. With none, the selection is unchanged.
    ''' </summary>
    Public Sub SelectItemBy事業所PK_Key(ByVal 事業所PK_Key As String, Optional ByVal is施設名称 As Boolean = False, Optional ByVal 事業所名 As String = Nothing)

        Dim 候補一覧 As New PairList(Of Integer, String)
        For i As Integer = 0 To Me.Items.Count - 1
            ' i + 1 skips the placeholder, so candidates are keyed by combo item index.
            Dim 項目 As データ_事業所名称リスト = Me.jd_NameList.Item(i + 1)
            If is施設名称 Then
                If 項目.Is施設名称 = False Then Continue For
            Else
                If 項目.Is施設名称 Then Continue For
                If 項目.PK_事業所番号 <> 事業所PK_Key Then Continue For
            End If

            With 項目
                候補一覧.Add(i, 項目.事業所名称)
            End With
        Next

        ' Example: items 0 and 1 share PK P with names A and B. When 事業所名 is B, item 1 is
        ' selected. When it is anything else, item 0 is selected.
        Dim 希望事業所 = 候補一覧.FirstOrDefault(Function(c) c.Value = 事業所名)
        If 希望事業所.HasValue Then
            MyBase.SelectedIndex = 希望事業所.Value.Key
            Exit Sub
        End If

        Dim 先頭の事業所 = 候補一覧.FirstOrDefault(Function(c) True)
        If 先頭の事業所.HasValue Then
            MyBase.SelectedIndex = 先頭の事業所.Value.Key
        End If
    End Sub

    ''' <summary>
    ''' An immutable entry holding a name, PK, slot number and facility flag.
    ''' </summary>
    Private Class データ_事業所名称リスト
        Public ReadOnly Property 事業所名称() As String
            Get
                Return Me.m事業所名称
            End Get
        End Property
        Public ReadOnly Property PK_事業所番号() As String
            Get
                Return Me.mPK_事業所番号
            End Get
        End Property
        Public ReadOnly Property サービス番号() As Integer
            Get
                Return mサービス番号
            End Get
        End Property
        Public ReadOnly Property Is施設名称() As Boolean
            Get
                Return mIs施設名称
            End Get
        End Property

        Private m事業所名称 As String
        Private mPK_事業所番号 As String
        Private mサービス番号 As Integer
        Private mIs施設名称 As Boolean
        ''' <summary>
        ''' The three-argument form always creates a non-facility entry.
        ''' </summary>
        Public Sub New(ByVal arg事業所名称 As String, ByVal argPK_事業所番号 As String, ByVal argサービス番号 As Integer)
            Me.New(arg事業所名称, argPK_事業所番号, argサービス番号, False)
        End Sub
        Public Sub New(ByVal arg事業所名称 As String, ByVal argPK_事業所番号 As String, ByVal argサービス番号 As Integer, ByVal is施設名称 As Boolean)
            m事業所名称 = arg事業所名称
            mPK_事業所番号 = argPK_事業所番号
            mサービス番号 = argサービス番号
            mIs施設名称 = is施設名称
        End Sub
    End Class

    ''' <summary>
    ''' Only _InitCombo assigns this after construction, so it stays 0 when only _InitCombo_認証適用後
    ''' ran.
    ''' </summary>
    Private 自社支援事業所Index As Integer = 0
End Class

''' <summary>
''' 事業所情報コンボボックス
''' </summary>
Public Class MyCombo事業所情報
    Inherits ComboBox

    ''' <summary>
    ''' コンボの情報をセットする時に、生成中のコンボを配布（空行追加など固有のデータがある場合）
    ''' </summary>
    Public Event _Myコンボ初期化オプションセット(ByVal sender As Object, ByVal e As EventArgs_MyCombo各種)

    ''' <summary>
    ''' コンボアイテムの値セット時に、生成中のコンボボックスアイテムを配布
    ''' </summary>
    Public Event _Myコンボ情報作成(ByVal sender As Object, ByVal e As EventArgs_MyCombo各種)

    ''' <summary>
    ''' When True, `_InitCombo` adds a row with an empty key first. The key setter treats an
    ''' empty-keyed row at index 0 as the "no selection" item and inserts looked-up entries after
    ''' it.
    ''' </summary>
    Private mIsリスト先頭に空行あり As Boolean = True
    Private m空行のキャプション As String = ""
    ''' <summary>
    ''' 0 means no filter. A positive value makes `_InitCombo` keep only offices for which
    ''' `GetTantoService` is True, and it is passed into each event argument.
    ''' </summary>
    Private m指定サービス種類 As Integer = 0

    Public Property _Isリスト先頭に空行あり As Boolean
        Get
            Return mIsリスト先頭に空行あり
        End Get
        Set(value As Boolean)
            mIsリスト先頭に空行あり = value
        End Set
    End Property

    Public Property _空行のキャプション As String
        Get
            Return m空行のキャプション
        End Get
        Set(value As String)
            m空行のキャプション = value
        End Set
    End Property

    Public Property _指定サービス種類 As Integer
        Get
            Return m指定サービス種類
        End Get
        Set(value As Integer)
            m指定サービス種類 = value
        End Set
    End Property

    ''' <summary>
    ''' 選択されている項目の内部キーを設定・取得（閉じたデータも選択）
    ''' </summary>
    Public Property _Selected事業所Key As String
        Get
            ' Returns "" when nothing is selected; the cast relies on every item being a
            ' `cComboData`.
            Return If(SelectedItem Is Nothing, "", CType(SelectedItem, cComboData).内部キー)
        End Get

        Set(value As String)
            ' `mClass` becomes the blank row only if index 0 has an empty key; `mInsertPos` then
            ' becomes 1 so new entries go below it.
            Dim mClass As cComboData = Nothing
            Dim mInsertPos As Integer = 0
            If 0 < Me.Items.Count Then
                If "" = CType(Me.Items(0), cComboData).内部キー Then
                    mClass = CType(Me.Items(0), cComboData)
                    mInsertPos = 1
                End If
            End If
            ' An empty key selects the blank row, or clears the selection (`mClass` is Nothing)
            ' when there is no blank row.
            If "" = value Then
                Me.SelectedItem = mClass
                Exit Property
            End If
            '空行では無いとき
            For Each tmp As cComboData In Me.Items
                If tmp.内部キー = value Then
                    Me.SelectedItem = tmp
                    Exit Property
                End If
            Next
            '現在の一覧に無いデータ
            Dim 事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(value)
            If "" = 事業所情報.PK_サービス事業者 Then
                Me.SelectedItem = mClass
                Exit Property
            End If
            ' The third argument is False here but True in `_InitCombo`. The item handlers fill is
            ' inserted at `mInsertPos` and selected, e.g. index 1 below a blank row.
            Dim myArgs As EventArgs_MyCombo各種 = New EventArgs_MyCombo各種(事業所情報, m指定サービス種類, False)
            RaiseEvent _Myコンボ情報作成(Me, myArgs)
            Me.Items.Insert(mInsertPos, myArgs._ComboData)
            Me.SelectedIndex = mInsertPos
        End Set
    End Property
    ''' <summary>
    ''' コンボの初期化（リストのインサート）
    ''' </summary>
    Public Sub _InitCombo()
        ' The list is rebuilt from scratch. It stays empty when the staff cache (not the office
        ' cache) is Nothing.
        Me.Items.Clear()
        If mCashManager.mSyokuinJoho IsNot Nothing Then
            If _Isリスト先頭に空行あり Then
                Me.Items.Add(New cComboData(_空行のキャプション, ""))
            End If
            Dim myArgs As EventArgs_MyCombo各種
            ' Offices that are Nothing, have an empty key or have an empty `有効フラグ` are skipped.
            ' With a positive service type, offices that do not handle it are skipped too.
            For Each 事業所 As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                If 事業所 Is Nothing Then Continue For
                If "" = 事業所.PK_サービス事業者 Then Continue For
                If "" = 事業所.有効フラグ Then Continue For
                If 0 < _指定サービス種類 Then
                    If Not 事業所.GetTantoService(_指定サービス種類) Then Continue For
                End If
                myArgs = New EventArgs_MyCombo各種(事業所, _指定サービス種類, True)
                ' Whatever `_ComboData` holds after the handlers run is what gets added.
                RaiseEvent _Myコンボ情報作成(Me, myArgs)
                Me.Items.Add(myArgs._ComboData)
            Next
            ' This debug setting appends one fixed entry with a fixed key after all offices.
            If PropIni.IsDebug_保険外サービス事業所名_入力あり Then
                Me.Items.Add(New cComboData("(スケジュール作成時に事業所名を指定)", "000000000000_0"))
            End If
        End If
    End Sub

End Class

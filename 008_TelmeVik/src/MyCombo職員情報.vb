''' <summary>
''' Lists staff members from the shared cache `mCashManager.mSyokuinJoho` in a ComboBox, and
''' handlers of `_Myコンボ情報作成` build each item's `cComboData`. `_InitCombo` fills the list, with an
''' optional blank row first. After that, `_Selected職員Key` selects by internal key; a staff member
''' not in the list is looked up in the cache and inserted just below the blank row. The
''' service-type filter is skipped for entries flagged `委託先_介護支援専門員`. When `m認証.Is包括支援版` is set, the
''' nested comparer orders unflagged entries before flagged ones, each group by adjusted name
''' reading.
''' </summary>
Public Class MyCombo職員情報
    Inherits ComboBox

    ''' <summary>
    ''' コンボの情報をセットする時に、生成中のコンボを配布（空行追加など固有のデータがある場合）
    ''' </summary>
    Public Event _Myコンボ初期化オプションセット(ByVal sender As Object, ByVal e As EventArgs_MyCombo各種)

    ''' <summary>
    ''' コンボアイテムの値セット時に、生成中のコンボボックスアイテムを配布
    ''' </summary>
    Public Event _Myコンボ情報作成(ByVal sender As Object, ByVal e As EventArgs_MyCombo各種)

    Private mIsリスト先頭に空行あり As Boolean = True
    Private m空行のキャプション As String = ""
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
    Public Property _Selected職員Key As String
        Get
            Return If(SelectedItem Is Nothing, "", CType(SelectedItem, cComboData).内部キー)
        End Get

        Set(value As String)
            Dim mClass As cComboData = Nothing
            Dim mInsertPos As Integer = 0
            If 0 < Me.Items.Count Then
                If "" = CType(Me.Items(0), cComboData).内部キー Then
                    mClass = CType(Me.Items(0), cComboData)
                    mInsertPos = 1
                End If
            End If
            ' "admin" in any letter case is treated like an empty key: the blank row is selected,
            ' or the selection is cleared when there is none.
            If "" = value OrElse "admin" = LCase(value) Then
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
            Dim mSyokuin As cデータ_ログイン = mCashManager.Get職員情報(value)
            If "" = mSyokuin.SyokuinCode Then
                Me.SelectedItem = mClass
                Exit Property
            End If
            ' The flag is False here and True in `_InitCombo`. The built item goes directly under
            ' the blank row, so with a blank row it lands at index 1.
            Dim myArgs As EventArgs_MyCombo各種 = New EventArgs_MyCombo各種(mSyokuin, False)
            RaiseEvent _Myコンボ情報作成(Me, myArgs)
            Me.Items.Insert(mInsertPos, myArgs._ComboData)
            Me.SelectedIndex = mInsertPos
        End Set
    End Property
    ''' <summary>
    ''' コンボの初期化（リストのインサート）
    ''' </summary>
    Public Sub _InitCombo()
        ' The arguments are collected first so they can be sorted before any item is added. The
        ' blank row is added directly, so it stays at index 0 whatever the sort does.
        Dim arList As New List(Of EventArgs_MyCombo各種)
        Me.Items.Clear()
        If mCashManager.mSyokuinJoho IsNot Nothing Then
            If _Isリスト先頭に空行あり Then
                Me.Items.Add(New cComboData(_空行のキャプション, ""))
            End If
            Dim myArgs As EventArgs_MyCombo各種
            For Each mSyokuin As cデータ_ログイン In mCashManager.mSyokuinJoho
                If mSyokuin Is Nothing Then Continue For
                If "" = mSyokuin.SyokuinCode Then Continue For
                If Not mSyokuin.IsYuko Then Continue For
                ' Flagged entries bypass the service-type filter and are always listed if valid.
                If mSyokuin.委託先_介護支援専門員 Then
                    '包括支援用、介護支援専門員は継続（サービス内容のチェックを行わない）
                Else
                    If 0 < _指定サービス種類 Then
                        ' `GetTantoService` returns a string here; an empty result means the staff
                        ' member does not handle the requested service type, so the entry is
                        ' skipped.
                        If "" = mSyokuin.GetTantoService(_指定サービス種類) Then
                            Continue For
                        End If
                    End If
                End If
                myArgs = New EventArgs_MyCombo各種(mSyokuin, True)
                RaiseEvent _Myコンボ情報作成(Me, myArgs)
                arList.Add(myArgs)
            Next
            ' Outside this edition the items keep the cache's order.
            If m認証.Is包括支援版 Then
                arList.Sort(New cソート_職員データ)
            End If
            For Each myArgs In arList
                Me.Items.Add(myArgs._ComboData)
            Next
        End If
    End Sub

    ''' <summary>
    ''' 介護支援専門員ソート用
    ''' </summary>
    Private Class cソート_職員データ
        Implements IComparer(Of EventArgs_MyCombo各種)

        Public Function Compare(x As EventArgs_MyCombo各種, y As EventArgs_MyCombo各種) As Integer Implements IComparer(Of EventArgs_MyCombo各種).Compare
            ' Nothing sorts before any non-null argument, and two Nothings are equal.
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            ' The "0"/"9" prefix puts every unflagged entry before every flagged one. For example,
            ' unflagged "0" plus a reading starting with ン still sorts before flagged "9" plus a
            ' reading starting with ア.
            Dim xKey As String = IIf(x._職員情報コンボ_職員データ.委託先_介護支援専門員, "9", "0")
            Dim yKey As String = IIf(y._職員情報コンボ_職員データ.委託先_介護支援専門員, "9", "0")

            xKey &= cCashComparer(Of String).f_Adjustソート用_姓名(x._職員情報コンボ_職員データ.氏名_フリガナ)
            yKey &= cCashComparer(Of String).f_Adjustソート用_姓名(y._職員情報コンボ_職員データ.氏名_フリガナ)

            ' `CompareMethod.Text` compares the keys case-insensitively under the current culture.
            Return StrComp(xKey, yKey, CompareMethod.Text)
        End Function
    End Class
End Class

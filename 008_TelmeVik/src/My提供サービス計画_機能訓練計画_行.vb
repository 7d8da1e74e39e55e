''' <summary>
''' A Windows Forms user control that shows one detail row of a functional-training plan inside a
''' multi-row list, bound to one detail data object held in mData. Data2Screen copies that object
''' into the controls and Screen2Data writes the controls back, so the host must call Data2Screen
''' after assigning the data and Screen2Data before reading it. Choosing a training content in the
''' combo fills the three unit labels from the shared 訓練内容 dictionary, and those labels decide
''' whether the target inputs are enabled. Clicks, value changes and focus on the child controls are
''' all forwarded as the interface's Click, TextChanged and Enter events so the host can track the
''' current row.
''' </summary>
Public Class My提供サービス計画_機能訓練計画_行
    Implements IMultiRowControl 'マルチロウコントロールはこのインターフェイスを必ず実装する必要があります。

#Region " メンバー "
    '■自データクラス---------------------------------------------------------------------------------
    Private mData As cデータ_提供サービス計画_機能訓練計画02_詳細

    '■選択判断用フラグ-------------------------------------------------------------------------------
    Private _isSelected As Boolean

#End Region


#Region " プロパティ(IMultiRowControlから実装された) "
    'PaintRaiseControlsプロパティに使用。
    Private PaintRaiseControls() As Control
#End Region

#Region "メソッド(ユーザープログラムのコール)"
    '■ 自クラスのデータクラス項目を返す。 　-----------------------------------------------------------
    Public ReadOnly Property mData機能訓練計画02_詳細() As cデータ_提供サービス計画_機能訓練計画02_詳細
        Get
            Return mData
        End Get
    End Property

    Public Property GetDataClass() As cデータ_基本 Implements IMultiRowControl.GetDataClass
        Get
            Return mData
        End Get
        Set(ByVal Value As cデータ_基本)
            ' Assigning a new data object does not refresh the controls; Data2Screen has to be
            ' called afterwards.
            mData = Value
        End Set
    End Property
#End Region

#Region "プロパティ(IMultiRowControlから実装された)"
    ''' <summary>
    ''' 行ID（リストの番号）
    ''' </summary>
    ''' <remarks></remarks>
    Public Property RowID() As Integer Implements IMultiRowControl.RowID
        Get
            ' The row number is stored on the data object itself, so reordering rows through this
            ' setter also changes the saved display sequence.
            Return mData.表示SEQ番号
        End Get
        Set(ByVal Value As Integer)
            mData.表示SEQ番号 = Value
            ' Keeps the visible number in step with the data, because Screen2Data later reads the
            ' number back from Label1.
            Label1.Text = mData.表示SEQ番号
        End Set
    End Property

    Public Property IsSelected() As Boolean Implements IMultiRowControl.IsSelected
        Get
            Return Me._isSelected
        End Get
        Set(ByVal Value As Boolean)
            Me._isSelected = Value

            If _isSelected Then
                Me.TableLayoutPanel1.BackColor = Color.AliceBlue
            Else
                ' Unselected rows use a light grey of RGB 235,235,235, and selected rows use
                ' AliceBlue.
                Me.TableLayoutPanel1.BackColor = Color.FromArgb(&HEB, &HEB, &HEB)
            End If
        End Set
    End Property

    Public ReadOnly Property myControl() As System.Windows.Forms.Control Implements IMultiRowControl.myControl
        Get
            Return Me
        End Get
    End Property

    '画面がバックアップイメージを作成する時に色情報を取得する領域。
    Public ReadOnly Property myPaintTargetControl() As System.Windows.Forms.Control Implements IMultiRowControl.myPaintTargetControl
        Get
            Return Me.TableLayoutPanel1
        End Get
    End Property

    '画面がバックアップイメージの描画を行う場合、その上に常に描画を行わなければならない孫コントロール一覧を返す。
    Public ReadOnly Property myPaintRaiseControls() As Control() Implements IMultiRowControl.myPaintRaiseControls
        Get
            ' The array is built on first use and reused afterwards; these labels and the panel
            ' are redrawn over the backup image.
            If PaintRaiseControls Is Nothing Then
                ' Built once and cached.
                PaintRaiseControls = New Control() {Me.TableLayoutPanel1, Me.lbl強度_単位, Me.lbl量_単位, Me.lbl量_セット}
            End If
            Return PaintRaiseControls
        End Get
    End Property


    '■ データクラスからの変換 ----------------------------------------------------------
    Public Sub Data2Screen() Implements IMultiRowControl.Data2Screen
        Label1.Text = mData.表示SEQ番号
        ' Setting the selection raises SelectedValueChanged, which refills the unit labels and
        ' enables the inputs; the visibility rules below depend on those labels already being
        ' updated.
        selectComboFromValue(cmbList訓練内容, mData.FK_訓練内容)

        cmb目標_強度.Text = mData.目標_強度
        cmb目標_量.Text = mData.目標_量
        cmb目標_セット数.Text = mData.目標_セット
        txt特記事項._MyText = fc.s文字関係.DecodeChar(mData.特記事項, True)


        ' A target box is hidden only when its unit label is blank and it holds no value, and it
        ' is enabled only when the label is non-empty. For example, unit "kg" with value "" gives
        ' visible and enabled, while unit "" with a saved value "5" stays visible but disabled so
        ' the old value is still shown.
        cmb目標_強度.Visible = Not ("" = Trim(lbl強度_単位.Text) AndAlso "" = cmb目標_強度.Text)
        cmb目標_強度.Enabled = (Not ("" = lbl強度_単位.Text))
        cmb目標_量.Visible = Not ("" = Trim(lbl量_単位.Text) AndAlso "" = cmb目標_量.Text)
        cmb目標_量.Enabled = (Not ("" = lbl量_単位.Text))
        cmb目標_セット数.Visible = Not ("" = Trim(lbl量_セット.Text) AndAlso "" = cmb目標_セット数.Text)
        cmb目標_セット数.Enabled = (Not ("" = lbl量_セット.Text))

    End Sub


    '■ 画面データをデータクラスに書き込む ----------------------------------------------------------
    Public Sub Screen2Data() Implements IMultiRowControl.Screen2Data
        ' Label1 is the source of the sequence number here, so RowID's setter must have updated it
        ' first.
        mData.表示SEQ番号 = Label1.Text
        If (Me.cmbList訓練内容.SelectedIndex = -1) Then
            mData.FK_訓練内容 = 0
        Else
            ' The inactive entry added by selectComboFromValue is also a cComboData, so its key is
            ' written back unchanged.
            mData.FK_訓練内容 = CType(cmbList訓練内容.SelectedItem, cComboData).内部キー
        End If
        mData.目標_強度 = cmb目標_強度.Text
        mData.目標_量 = cmb目標_量.Text
        mData.目標_セット = cmb目標_セット数.Text
        mData.特記事項 = fc.s文字関係.EncodeChar(txt特記事項._MyText, True)

    End Sub

#End Region

 
#Region "イベントの転送　クリック"
    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs) Implements IMultiRowControl.Click
    Private Sub _MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The sender is replaced with the row itself, whereas TextChanged and Enter pass the child
        ' control on as sender.
        RaiseEvent Click(Me, e)
    End Sub


    Private Sub _MyClick_フォーカスを行に設定(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent Click(Me, e)
        ' Clicks on the panel or the labels raise Click first and then move focus to the row,
        ' because these controls do not take focus on their own.
        Me.Focus()

    End Sub
#End Region

#Region "イベントの転送　子要素の値が変更"
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Implements IMultiRowControl.TextChanged
    Private Sub _MyTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        RaiseEvent TextChanged(sender, e)
    End Sub
#End Region


#Region "イベントの転送　子要素のEnter"
    Public Event Enter(ByVal sender As Object, ByVal e As System.EventArgs) Implements IMultiRowControl.Enter
    Private Sub _MyGotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)


        RaiseEvent Enter(sender, e)
    End Sub
#End Region

    'ユーザーコントロールのコンストラクタ
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' A fresh data object is created here so that RowID and Data2Screen have something to work
        ' on before the host assigns its own data.
        mData = New cデータ_提供サービス計画_機能訓練計画02_詳細()
        init()

    End Sub
    'New()ただし、InitializeComponent() 呼び出しのコードを初期化処理の追加です。
    Private Sub init()

        makeComboItems訓練内容()

        AddHandler_sub() '全コントロールにイベントハンドラを追加

        Me.cmb目標_強度.MaxLength = 10
        Me.cmb目標_強度.ImeMode = Windows.Forms.ImeMode.Disable
        Me.cmb目標_量.MaxLength = 10
        Me.cmb目標_量.ImeMode = Windows.Forms.ImeMode.Disable
        Me.cmb目標_セット数.MaxLength = 10
        Me.cmb目標_セット数.ImeMode = Windows.Forms.ImeMode.Disable

        ' Each target combo offers 0 to 100 (101 items), while MaxLength 10 still allows other
        ' typed text.
        For i As Integer = 0 To 100
            Me.cmb目標_強度.Items.Add(i)
            Me.cmb目標_量.Items.Add(i)
            Me.cmb目標_セット数.Items.Add(i)
        Next
        Me.cmb目標_強度.DropDownHeight = 150
        Me.cmb目標_量.DropDownHeight = 150
        Me.cmb目標_セット数.DropDownHeight = 150

        ' The inputs start disabled and are only enabled once a training content is selected.
        changeInputsEnable(False)

        '右クリックメニュー
        Dim lst As New List(Of cItemData)

        cItemData.Add(lst, Me.txt特記事項, "TransTextBox", "特記事項", Nothing)

        ' Registers the notes box for the right-click menu under this detail table's name.
        mBrivariaModule.SetContextMenu(cデータ_提供サービス計画_機能訓練計画02_詳細.TBL_NAME(), lst, "個人の特記")
    End Sub

    'すべての入力欄の有効・無効をまとめて設定する関数
    Private Sub changeInputsEnable(ByVal isEnable As Boolean)
        Me.cmb目標_強度.Enabled = isEnable
        Me.cmb目標_量.Enabled = isEnable
        Me.cmb目標_セット数.Enabled = isEnable
        Me.txt特記事項.Enabled = isEnable
    End Sub


    '訓練内容コンボアイテムの作成
    Private Sub makeComboItems訓練内容()
        ' Only entries with 有効フラグ set are listed. The display text is "category1,category2 -
        ' name", so category1 "A" with an empty category2 gives "A - name", and two empty
        ' categories give just the name.
        For Each mykvp As KeyValuePair(Of Integer, cデータ_登録情報_機能訓練_訓練内容) In c提供サービス計画_機能訓練計画書.dict訓練内容
            Dim data As cデータ_登録情報_機能訓練_訓練内容 = mykvp.Value
            If data.有効フラグ Then
                Dim cat As String = data.カテゴリ1
                If Not data.カテゴリ2 = "" Then
                    If Not cat = "" Then
                        cat = cat & "," & data.カテゴリ2
                    Else
                        cat = data.カテゴリ2
                    End If
                End If
                If Not cat = "" Then
                    cat = cat & " - "
                End If
                Me.cmbList訓練内容.Items.Add(New cComboData(cat & data.訓練内容名, data.PK_訓練内容))
            End If
        Next
    End Sub

    'イベントハンドラの追加。ユーザーコントロールを統一イベントで受け取り、
    '開発者インターフェイスIMultiRowControlを経由して、呼び出し元にわたします。
    Private Sub AddHandler_sub()
        ' This selection-change handler is also bound through the Handles clause on its
        ' declaration.
        AddHandler Me.cmbList訓練内容.SelectedValueChanged, AddressOf cmbList訓練内容_SelectedValueChanged
        AddHandler Me.cmbList訓練内容.Click, AddressOf _MyClick
        AddHandler Me.cmb目標_強度.Click, AddressOf _MyClick
        AddHandler Me.cmb目標_量.Click, AddressOf _MyClick
        AddHandler Me.cmb目標_セット数.Click, AddressOf _MyClick
        AddHandler Me.txt特記事項.Click, AddressOf _MyClick

        AddHandler Me.cmbList訓練内容.SelectedValueChanged, AddressOf _MyTextChanged
        AddHandler Me.cmb目標_強度.TextChanged, AddressOf _MyTextChanged
        AddHandler Me.cmb目標_量.TextChanged, AddressOf _MyTextChanged
        AddHandler Me.cmb目標_セット数.TextChanged, AddressOf _MyTextChanged
        AddHandler Me.txt特記事項.TextChanged, AddressOf _MyTextChanged

        AddHandler Me.cmbList訓練内容.GotFocus, AddressOf _MyGotFocus
        AddHandler Me.cmb目標_強度.GotFocus, AddressOf _MyGotFocus
        AddHandler Me.cmb目標_量.GotFocus, AddressOf _MyGotFocus
        AddHandler Me.cmb目標_セット数.GotFocus, AddressOf _MyGotFocus
        ' The inner TextBox1 is hooked because that is the control inside txt特記事項 that actually
        ' receives focus.
        AddHandler Me.txt特記事項.TextBox1.GotFocus, AddressOf _MyGotFocus

        AddHandler Me.TableLayoutPanel1.Click, AddressOf _MyClick_フォーカスを行に設定
        AddHandler Me.Label1.Click, AddressOf _MyClick_フォーカスを行に設定
        AddHandler Me.lbl量_セット.Click, AddressOf _MyClick_フォーカスを行に設定
        AddHandler Me.lbl強度_単位.Click, AddressOf _MyClick_フォーカスを行に設定
        AddHandler Me.lbl量_単位.Click, AddressOf _MyClick_フォーカスを行に設定


    End Sub

    Private Sub cmbList訓練内容_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbList訓練内容.SelectedValueChanged

        ' Clearing the selection blanks all three unit labels and disables the inputs.
        If cmbList訓練内容.SelectedItem Is Nothing Then
            lbl強度_単位.Text = ""
            lbl量_単位.Text = ""
            lbl量_セット.Text = ""
            changeInputsEnable(False)
            Exit Sub
        End If

        Dim 訓練内容コード As Integer = CType(cmbList訓練内容.SelectedItem, cComboData).内部キー

        ' Every list item comes from this dictionary or was checked against it in
        ' selectComboFromValue, so the key is expected to be present.
        With c提供サービス計画_機能訓練計画書.dict訓練内容(訓練内容コード)

            lbl強度_単位.Text = .単位_強度
            lbl量_単位.Text = .単位_量
            lbl量_セット.Text = .単位_セット

        End With

        changeInputsEnable(Not (cmbList訓練内容.SelectedIndex = -1))

    End Sub
    'コンボボックスを値で設定する
    Private Sub selectComboFromValue(ByRef cmbbox As ComboBox, ByVal value As String)

        Dim mydata As New cデータ_登録情報_機能訓練_訓練内容
        ' On a miss, TryGetValue sets mydata to Nothing, so the instance created above only
        ' matters on a hit. For example, a stored key of 0 that is not in the dictionary leaves
        ' the combo with no selection.
        c提供サービス計画_機能訓練計画書.dict訓練内容.TryGetValue(value, mydata)
        If mydata Is Nothing Then
            cmbbox.SelectedIndex = -1
            Exit Sub
        End If

        If Not c提供サービス計画_機能訓練計画書.dict訓練内容(value).有効フラグ Then
            ' Inactive contents are missing from the list, so a saved reference to one is added at
            ' the top with the ＊無効＊ prefix and selected, which keeps it visible and keeps its key.
            cmbbox.Items.Insert(0, New cComboData("＊無効＊" & mydata.訓練内容名, mydata.PK_訓練内容))
            cmbbox.SelectedIndex = 0

            Exit Sub
        End If

        For i As Integer = 0 To cmbbox.Items.Count - 1
            ' The string value is compared with the integer key through VB's implicit conversion.
            If (CType(cmbbox.Items(i), cComboData).内部キー = value) Then
                cmbbox.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' An active key that is not in the list leaves the combo with no selection.
        cmbbox.SelectedIndex = -1

    End Sub
End Class

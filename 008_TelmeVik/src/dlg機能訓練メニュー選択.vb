' Shows a modal picker for one training item, drawn from enabled master records that are read once
' when the form loads. Load fills the master list, builds both category combos, then the grid, and
' only then attaches the change handlers. Changing either combo or the name text rebuilds the
' displayed list. Changing category 1 first rebuilds the category 2 choices. OK, or a double-click
' on a cell or row header, stores the chosen key in m選択済み_PK_機能訓練 and closes with DialogResult.OK.
Option Strict On
Public Class dlg機能訓練メニュー選択

    ''' <summary>全機能訓練マスターデータリスト</summary>
    Public m全機能訓練マスター_リスト As New List(Of cデータ_登録情報_機能訓練_訓練内容)
    ''' <summary>画面に表示している機能訓練マスターデータリスト</summary>
    Private mView表示用_機能訓練マスター_リスト As List(Of cDataGridView訓練メニュー)
    ''' <summary>選択された機能訓練のPK</summary>
    Public m選択済み_PK_機能訓練 As Int32

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' MultiSelect is off, so at most one row can be selected. No row is selected when the
        ' filter leaves the grid empty.
        If 0 = DataGridView1.SelectedRows.Count Then
            MsgBox("行を選択してください。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The grid is bound directly to this list, so the selected row's index is also its
        ' position in the list.
        Dim PK As Int32 = mView表示用_機能訓練マスター_リスト(DataGridView1.SelectedRows(0).Index).PK_機能訓練

        ' Every displayed row is built from this master list, so the key is always found. OK is
        ' returned whether or not the loop matches.
        For Each f訓練項目 As cデータ_登録情報_機能訓練_訓練内容 In m全機能訓練マスター_リスト
            If f訓練項目.PK_訓練内容 = PK Then
                m選択済み_PK_機能訓練 = f訓練項目.PK_訓練内容
                Exit For
            End If
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg機能訓練メニュー選択_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        s_initControls()
    End Sub

    Private Sub s_initControls()

        ''　全機能訓練マスター情報の取得
        For Each ado As cAdo In New SelectAll(cデータ_登録情報_機能訓練_訓練内容.TBL_NAME, "", "訓練内容名", AdoObj_Seq)
            Dim f訓練項目 As New cデータ_登録情報_機能訓練_訓練内容
            f訓練項目.LoadData_Ado(ado)
            ' Disabled records never enter the master list, so they can never be shown or chosen.
            If f訓練項目.有効フラグ Then
                m全機能訓練マスター_リスト.Add(f訓練項目)
            End If
        Next

        ' The combos must hold a selected item before s_showView runs, because it casts
        ' SelectedItem without a null check.
        Me.s_initCombo()

        Me.s_showView()

        ' The handlers are attached after the first fill, so setting SelectedIndex during setup
        ' does not trigger extra rebuilds.
        AddHandler Me.cmbカテゴリ1.SelectedIndexChanged, AddressOf Me.evValueChanged
        AddHandler Me.cmbカテゴリ2.SelectedIndexChanged, AddressOf Me.evValueChanged
        AddHandler Me.txt訓練名.TextChanged, AddressOf Me.evValueChanged
        AddHandler Me.DataGridView1.MouseDoubleClick, AddressOf Me.evDataGridView1_ダブルクリック
    End Sub
    ''' <summary>
    ''' カテゴリ１、カテゴリ２のコンボボックスの選択データを生成する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_initCombo()

        '　■カテゴリ１のコンボデータ生成
        Dim sCmbカテゴリ1 As New cSqlString

        For Each f訓練項目 As cデータ_登録情報_機能訓練_訓練内容 In m全機能訓練マスター_リスト
            Dim str As String = f訓練項目.カテゴリ1

            If "" <> str Then
                sCmbカテゴリ1.Add(str, True, "'", ",", "")
            End If
        Next

        With Me.cmbカテゴリ1
            .Items.Clear()

            ' A blank item with an empty key means "no filter" for this category. Empty category
            ' values are skipped above so they cannot duplicate it.
            .Items.Add(New cComboData("", ""))

            For Each str As String In sCmbカテゴリ1.List
                .Items.Add(New cComboData(str, str))
            Next

            .SelectedIndex = 0
        End With

        Me.makeCmbカテゴリ2()

    End Sub

    ''' <summary>
    ''' カテゴリ２のコンボデータ生成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub makeCmbカテゴリ2()
        Dim cmb1選択値 As String = CType(Me.cmbカテゴリ1.SelectedItem, cComboData).内部キー

        Dim sCmbカテゴリ2 As New cSqlString

        For Each f訓練項目 As cデータ_登録情報_機能訓練_訓練内容 In m全機能訓練マスター_リスト
            If "" = f訓練項目.カテゴリ2 Then Continue For

            ' With category 1 blank, every non-empty category 2 is offered. Otherwise only the
            ' category 2 values under the chosen category 1 appear.
            If "" = cmb1選択値 OrElse cmb1選択値 = f訓練項目.カテゴリ1 Then
                sCmbカテゴリ2.Add(f訓練項目.カテゴリ2, True, "'", ",", "")
            End If
        Next

        With Me.cmbカテゴリ2
            .Items.Clear()
            .Items.Add(New cComboData("", ""))

            For Each str As String In sCmbカテゴリ2.List
                .Items.Add(New cComboData(str, str))
            Next

            ' Items.Clear leaves SelectedIndex at -1, so setting it to 0 raises
            ' SelectedIndexChanged. On a category 1 change the grid is therefore rebuilt once for
            ' category 2 and again for category 1.
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' イベント：コントロールの値に変化があった場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub evValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only a category 1 change affects which category 2 values are valid.
        If sender.Equals(Me.cmbカテゴリ1) Then
            Me.makeCmbカテゴリ2()
        End If
        Me.s_showView()
    End Sub

    Private Sub evDataGridView1_ダブルクリック(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim hti As DataGridView.HitTestInfo = Me.DataGridView1.HitTest(e.X, e.Y)

        ' Double-clicks on column headers or empty grid area are ignored. A cell click has already
        ' selected its full row before this runs.
        If hti.Type = DataGridViewHitTestType.Cell OrElse hti.Type = DataGridViewHitTestType.RowHeader Then

            Me.OK_Button_Click(Me.OK_Button, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' DataGridViewに表示するデータを生成する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_showView()

        mView表示用_機能訓練マスター_リスト = New List(Of cDataGridView訓練メニュー)

        Dim cmb1選択値 As String = CType(Me.cmbカテゴリ1.SelectedItem, cComboData).内部キー
        Dim cmb2選択値 As String = CType(Me.cmbカテゴリ2.SelectedItem, cComboData).内部キー
        Dim txt訓練名 As String = Me.txt訓練名.Text

        For Each f訓練項目 As cデータ_登録情報_機能訓練_訓練内容 In m全機能訓練マスター_リスト
            Dim bol項目追加 As Boolean = False

            ' All three filters must match, and an empty filter matches anything. For example,
            ' category 1 "A", category 2 blank and text "歩" keep items in category A whose name
            ' contains "歩". When all filters are empty, every item is kept directly.
            If "" = cmb1選択値 AndAlso "" = cmb2選択値 AndAlso "" = txt訓練名 Then
                bol項目追加 = True
            Else

                If "" = cmb1選択値 Then
                    bol項目追加 = True
                Else
                    If f訓練項目.カテゴリ1 = cmb1選択値 Then
                        bol項目追加 = True
                    Else
                        bol項目追加 = False
                    End If
                End If

                If bol項目追加 Then
                    If "" = cmb2選択値 Then
                        bol項目追加 = True
                    Else
                        bol項目追加 = False
                        If f訓練項目.カテゴリ2 = cmb2選択値 Then
                            bol項目追加 = True
                        End If
                    End If
                End If

                If bol項目追加 Then
                    If "" = txt訓練名 Then
                        bol項目追加 = True
                    Else
                        bol項目追加 = False
                        ' InStr returns a 1-based position, or 0 when the text is absent, so any
                        ' positive result means a substring match.
                        If 0 < InStr(f訓練項目.訓練内容名, txt訓練名) Then
                            bol項目追加 = True
                        End If
                    End If
                End If
            End If

            If bol項目追加 Then
                Dim c絞込みデータ As New cDataGridView訓練メニュー
                With c絞込みデータ
                    .カテゴリ１ = f訓練項目.カテゴリ1
                    .カテゴリ２ = f訓練項目.カテゴリ2
                    .訓練名 = f訓練項目.訓練内容名
                    .強度の単位 = f訓練項目.単位_強度
                    .量の単位 = f訓練項目.単位_量
                    .PK_機能訓練 = f訓練項目.PK_訓練内容
                End With
                mView表示用_機能訓練マスター_リスト.Add(c絞込みデータ)
            End If
        Next


        With Me.DataGridView1
            ' A new list is bound on every rebuild, which discards the previous selection. Columns
            ' are generated from the public properties of cDataGridView訓練メニュー.
            .DataSource = mView表示用_機能訓練マスター_リスト
            .ReadOnly = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False

            ' The widths are set by index, so they depend on the first three generated columns
            ' keeping their order.
            .Columns(0).Width = 100
            .Columns(1).Width = 100
            .Columns(2).Width = 220
        End With

    End Sub

    ''' <summary>
    ''' dlg機能訓練メニュー選択のフォームクラスのために作成された訓練メニュークラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class cDataGridView訓練メニュー

        Private mカテゴリ1 As String

        Public Property カテゴリ１() As String
            Get
                Return Me.mカテゴリ1
            End Get
            Set(ByVal Value As String)
                Me.mカテゴリ1 = Value
            End Set
        End Property


        Private mカテゴリ2 As String

        Public Property カテゴリ２() As String
            Get
                Return Me.mカテゴリ2
            End Get
            Set(ByVal Value As String)
                Me.mカテゴリ2 = Value
            End Set
        End Property

        Private m訓練名 As String

        Public Property 訓練名() As String
            Get
                Return Me.m訓練名
            End Get
            Set(ByVal Value As String)
                Me.m訓練名 = Value
            End Set
        End Property

        Private m強度の単位 As String

        Public Property 強度の単位() As String
            Get
                Return Me.m強度の単位
            End Get
            Set(ByVal Value As String)
                Me.m強度の単位 = Value
            End Set
        End Property

        Private m量の単位 As String

        Public Property 量の単位() As String
            Get
                Return Me.m量の単位
            End Get
            Set(ByVal Value As String)
                Me.m量の単位 = Value
            End Set
        End Property

        ''' <summary>
        ''' As a field rather than a property, it gets no generated column. It still carries each
        ''' row's key for OK_Button_Click.
        ''' </summary>
        Public PK_機能訓練 As Int32

    End Class
End Class

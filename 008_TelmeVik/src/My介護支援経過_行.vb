' A record row for care-support progress or home-nursing entries, built on a shared record-row
' base class. It adds a time, emphasis and print options, category and place history combos, a
' photo area, a family-disclosure checkbox and a service-type selector. The constructor stores the
' provision flag, wires handlers, then initializes controls, so InitControls can branch on that
' flag. Row height and Panel1's position follow whichever bottom is lower: the text box or the
' photo, while the photo is shown. Background colour reflects selection and disclosure state.
Imports TelmeVik.cBrivariaMethods
''' <summary>
''' 介護支援経過・訪問看護記録共通コントロール
''' </summary>
''' <remarks></remarks>
Public Class My介護支援経過_行
    Inherits My記録系_行_基本

    ''' <summary>
    ''' Chooses in InitControls between a full service-type list headed by "(未設定)" and a single
    ''' hidden "43" entry.
    ''' </summary>
    Private mIs提供 As Boolean = False

    Public Sub New(Optional ByVal Is提供 As Boolean = False)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' Must be assigned before InitControls runs, because InitControls reads it.
        mIs提供 = Is提供
        AddHandler_Sub()
        InitControls()
        ' The disclosure checkbox is shown only when the initial-settings provision flag is on;
        ' SelectedChanged checks the same flag.
        Me.chk情報公開.Visible = mCashManager.m初期値情報.利用者状況提供サービスフラグ

    End Sub


    ''' <summary>
    ''' 画面_行番号lbl  プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_行番号lbl() As System.Windows.Forms.Label
        Get
            Return Me.lbl行番号
        End Get
    End Property

    ''' <summary>
    ''' 画面_利用者名 プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_利用者名() As System.Windows.Forms.ComboBox
        Get
            Return Me.利用者氏名
        End Get
    End Property

    ''' <summary>
    ''' 画面_内容 プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_内容() As TransTextbox
        Get
            Return Me.支援経過内容
        End Get
    End Property

    ''' <summary>
    ''' 画面_年月日 プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_年月日() As MyDate
        Get
            Return Me.年月日
        End Get
    End Property

    ''' <summary>
    ''' 画面_分類 プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns>戻り値はダミー的に作成。分類には履歴コンボは使用しないため</returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_分類() As MyHistoryCombo
        Get
            ' A new, unattached combo is returned on every call, so anything written to it never
            ' reaches the screen.
            Return New MyHistoryCombo
        End Get
    End Property

    ''' <summary>
    ''' 画面_報告者名 プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_報告者名() As MyCombo職員情報
        Get
            Return Me.報告者
        End Get
    End Property

    ''' <summary>
    ''' コントロールをクリアする。継承元を消さないために、原則Overrides+MyBase.*で作成
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub _ClearControls()
        ' The base clear runs first, so the base fields are reset before this row's extra fields.
        MyBase._ClearControls()
        Me.時刻.Text = ""
        Me.強調印字オプション.Checked = False
        Me.印刷オプション.Checked = False
        Me.cmb場所.ComboBox1.Text = ""

        Me.MyImage1._Clear()
        Me.chk写真.Checked = False
        Me.chk情報公開.Checked = False
        ' Index 0 is whichever entry InitControls inserted first: "(未設定)" in provision mode,
        ' otherwise the "43" entry.
        Me.cmbMyサービス種別.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' 強調表示するためコントロールの色を水色にする、戻す処理
    ''' </summary>
    ''' <remarks></remarks>
#Region "New Method"


    Public Overrides Sub SelectedChanged()
        If _Selected Then
            '強調表示
            MyBase.BackColor = Color.AliceBlue
            Me.Refresh()

        Else
            ' The disclosure colour needs both the checked box and the flag; any other unselected
            ' state falls back to light gray.
            If Me.chk情報公開.Checked And mCashManager.m初期値情報.利用者状況提供サービスフラグ Then
                MyBase.BackColor = cBrivariaMethods.BackColor経過記録_ご家族へ公開
            Else
                MyBase.BackColor = Color.FromArgb(235, 235, 235)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 介護支援経過の写真表示時に、内容を変更しても再表示されない問題が発生したため
    ''' 本級用に作成
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub 内容_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        '写真が表示されている場合。
        If Me.chk写真.Checked And 支援経過内容.Top + 支援経過内容.Height < Me.MyImage1.Top + Me.MyImage1.Height Then

            If 支援経過内容.Top + 支援経過内容.Height <= MyImage1.Top + MyImage1.Height Then

                Me.Height = MyImage1.Top + MyImage1.Height + 10

                Me.Panel1.Top = MyImage1.Top + MyImage1.Height + 5

            Else
                Me.Height = 支援経過内容.Top + 支援経過内容.Height + 10

                Me.Panel1.Top = 支援経過内容.Top + 支援経過内容.Height + 5

            End If

        Else
            ' Without the photo, the text box bottom sets the height, with a 5-pixel margin up to
            ' 132 and 10 beyond. A bottom of 130 gives 135; a bottom of 140 gives 150.
            If 支援経過内容.Top + 支援経過内容.Height <= 132 Then
                Me.Height = 支援経過内容.Top + 支援経過内容.Height + 5
            Else
                Me.Height = 支援経過内容.Top + 支援経過内容.Height + 10
            End If

            Me.Panel1.Top = 支援経過内容.Top + 支援経過内容.Height + 5
        End If

    End Sub

    ''' <summary>
    ''' イベントハンドラの追加
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub AddHandler_Sub()
        ' Base handlers are attached first, then each extra control is routed to the shared click
        ' and change handlers.
        MyBase.AddHandler_Sub()

        AddHandler Me.時刻._MyChange, AddressOf コントロールTextChanged
        AddHandler Me.時刻.Click, AddressOf コントロールClick
        AddHandler Me.強調印字オプション.Click, AddressOf コントロールTextChanged
        AddHandler Me.印刷オプション.Click, AddressOf コントロールTextChanged
        AddHandler Me.強調印字オプション.Click, AddressOf コントロールClick
        AddHandler Me.印刷オプション.Click, AddressOf コントロールClick

        AddHandler Me.cmb分類.Click, AddressOf コントロールClick
        AddHandler Me.cmb分類._MyTextChanged, AddressOf コントロールTextChanged
        AddHandler Me.cmb場所.Click, AddressOf コントロールClick
        AddHandler Me.cmb場所._MyTextChanged, AddressOf コントロールTextChanged
        AddHandler Me.MyImage1.TextChanged, AddressOf コントロールTextChanged
        AddHandler Me.chk写真.CheckedChanged, AddressOf コントロールTextChanged
        ' chk写真 has two CheckedChanged handlers, which run in the order they were added: the
        ' shared change handler, then the layout handler.
        AddHandler Me.chk写真.CheckedChanged, AddressOf chk写真_CheckChanged
        AddHandler Me.chk情報公開.Click, AddressOf コントロールClick
        AddHandler Me.chk情報公開.CheckedChanged, AddressOf コントロールTextChanged
        AddHandler Me.cmbMyサービス種別.Click, AddressOf コントロールClick
        AddHandler Me.cmbMyサービス種別.TextChanged, AddressOf コントロールTextChanged


    End Sub

    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InitControls()
        MyBase.InitControls()

        ' The user-name combo is hidden in this row.
        Me.利用者氏名.Visible = False

        '   テキストボックスにコンテキストメニューを設定
        Me.支援経過内容.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_介護支援経過", "経過記録_内容", "", Me.cmb分類, Me.cmb場所)

        '分類コンボの設定
        Me.cmb分類.ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
        Me.cmb分類._Myヒストリ項目名 = "経過記録_分類"
        Me.cmb分類._Myデータ読込み("", True, True)
        Me.cmb分類._Myかな漢字モード = True
        ' Category text is capped at 10 kanji, place text at 25.
        Me.cmb分類._MyMax漢字文字数 = 10

        '場所コンボの設定
        Me.cmb場所.ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
        Me.cmb場所._Myヒストリ項目名 = "経過記録_場所"
        Me.cmb場所._Myデータ読込み("", True, True)
        Me.cmb場所._Myかな漢字モード = True
        Me.cmb場所._MyMax漢字文字数 = 25

        '改行可能文字数制限用に追加
        Me.画面_内容.MaxLength = 2000
        If mIs提供 Then
            Me.cmbMyサービス種別.init(False)
            ' Inserted at index 0 after init, so "(未設定)" comes first and starts out selected.
            Me.cmbMyサービス種別.Items.Insert(0, New cComboData("(未設定)", ""))
            Me.cmbMyサービス種別.SelectedIndex = 0
        Else
            ' Outside provision mode, the service type is fixed to a single "43" entry and hidden.
            ' The text box moves up into the combo's place with 10 rows.
            Me.cmbMyサービス種別.Items.Clear()
            Me.cmbMyサービス種別.Items.Insert(0, New cComboData("43.居宅介護支援", "43"))
            Me.cmbMyサービス種別.SelectedIndex = 0
            Me.lblサービス種類.Visible = False
            Me.cmbMyサービス種別.Visible = False
            Me.支援経過内容.Top = Me.cmbMyサービス種別.Top
            Me.支援経過内容.行数 = 10

        End If


    End Sub

    Private Sub chk写真_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Checking the photo grows the text box to 19 rows, then sizes the row to the lower of the
        ' text and image bottoms. Unchecking goes back to 10 rows sized by the text alone.
        If chk写真.Checked = True Then

            '写真ボタンチェックでMyImage表示
            '   基本設定高さを大きくしておき、Me.heightで実際の高さを設定する

            支援経過内容.行数 = 19

            If 支援経過内容.Top + 支援経過内容.Height <= MyImage1.Top + MyImage1.Height Then

                Me.Height = MyImage1.Top + MyImage1.Height + 10

                Me.Panel1.Top = MyImage1.Top + MyImage1.Height + 5

            Else
                Me.Height = 支援経過内容.Top + 支援経過内容.Height + 10

                Me.Panel1.Top = 支援経過内容.Top + 支援経過内容.Height + 5
            End If

        Else '写真チェックを外したらMyImageが見えなくなる

            支援経過内容.行数 = 10
            Me.Height = 支援経過内容.Top + 支援経過内容.Height + 10

            Me.Panel1.Top = 支援経過内容.Top + 支援経過内容.Height + 5

        End If

        ' Image visibility is set last, after the layout has been recalculated.
        MyImage1.Visible = chk写真.Checked

    End Sub
#End Region

End Class

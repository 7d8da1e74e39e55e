''' <summary>
''' Base screen for the user-status record page of a provided-service plan, binding seven free-text
''' boxes and seven "no assistance" radio groups on its form to a record built from the form's
''' control list. The constructor builds the form, places a page button supplied by the subclass,
''' wires the event handlers, publishes the form through Run, and only then creates mData and the
''' find key, filtered by the subclass's service kind. Values move between form and mData in
''' InvokeData2Screen and InvokeScreen2Data, and the base class handles the remaining bound items.
''' The selector lists plans from the basic-info table for the selected user and service kind.
''' Subclasses supply the basic-info record, the page button, the service kind, the remembered
''' selection index and the print class; these overrides are called from this constructor, so they
''' run before the subclass's own field initializers.
''' </summary>
Public MustInherit Class Abstract画面_提供サービス計画書_利用者状況記録
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Holds the 記録2データ and 記録3データ sections and the 生活状態 assistance fields; it is created in the
    ''' constructor from the same control list that the context menus use.
    ''' </summary>
    Protected mData As cデータ_提供サービス計画書_利用者状況記録1v5

    ''' <summary>
    ''' Set to Nothing by クライアントForm_Nothing, after which every property here that reads its
    ''' controls would fail.
    ''' </summary>
    Protected WithEvents クライアントForm As f提供サービス計画書_利用者状況記録
    ''' <summary>
    ''' Created by the subclass and laid over the form's designer page button, which is hidden, so
    ''' this button is the one that raises the page-switch event.
    ''' </summary>
    Private Myページ切り替えボタン As Abstract提供サービス計画書ページ切り替えボタン
    Private m印刷処理クラス As Abstract印刷_サービス計画_提供サービス計画書

    Public MustOverride Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
    Public MustOverride Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
    Public MustOverride Function サービス種類() As en.サービス種類
    ''' <summary>
    ''' Read once in the constructor to restore the plan selection and written back after each
    ''' selection, so the choice carries over to the next instance.
    ''' </summary>
    Public MustOverride Property 作成状況ComboLastSelectedIndex As Integer
    Protected MustOverride Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
    ''' <summary>
    ''' Hands mData to the base class as its generic record for loading and saving.
    ''' </summary>
    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    ''' <summary>
    ''' Converts the enum to the Integer that is embedded as [サービス区分] in the find key and in the
    ''' list filter.
    ''' </summary>
    Public ReadOnly Property サービス種類番号 As Integer
        Get
            Return サービス種類()
        End Get
    End Property
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    ''' <summary>
    ''' The combo of plan creation dates that the base class uses as its record selector.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return Me.クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Sub New()
        クライアントForm = New f提供サービス計画書_利用者状況記録()
        Me.クライアントForm.My提供_計画書PageButton1.Visible = False
        Myページ切り替えボタン = CreateMyページ切り替えボタン()
        Me.Myページ切り替えボタン.Location = Me.クライアントForm.My提供_計画書PageButton1.Location
        Me.クライアントForm.Controls.Add(Myページ切り替えボタン)
        Me.Myページ切り替えボタン.BringToFront()
        ' One-element array that tells the base class to skip the replacement button when it
        ' processes controls.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = Myページ切り替えボタン

        ' Must follow the button's creation, because AddHandler_Sub subscribes to the button's
        ' click event.
        Me.AddHandler_Sub()
        ' Publishes this form as the current client form before the control list is built.
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The same item list feeds the context menus and the data object, so both refer to the
        ' same set of controls.
        Dim itemlist As System.Collections.Generic.List(Of cItemData) = CreateControlList()
        SetContextMenu("T_サービス計画_提供_利用者状況記録1", itemlist, "")

        mData = New cデータ_提供サービス計画書_利用者状況記録1v5(itemlist, "T_サービス計画_提供_利用者状況記録1")
        クライアントForm.My提供_計画書PageButton1._タブシート_番号 = Run.MinorNo
        ' String.Format applies only to the second literal, so {0} survives for the base class to
        ' fill with the plan key; with サービス種類番号 = 11 the key becomes "[FK_計画基準] = '{0}' And
        ' [サービス区分] = 11".
        Me.mFindKey = "[FK_計画基準] = '{0}'" & String.Format(" And [サービス区分] = {0}", サービス種類番号)
        Me.mSelIndex = 作成状況ComboLastSelectedIndex
        With クライアントForm
            .My提供_計画書PageButton1._タブシート_番号 = Run.MinorNo
            ' Boxes tb1 to tb3 map to the 記録3 section and are limited to 1000 characters; tb5 to
            ' tb7 map to 記録2 and are limited to 800, matching the table each context menu names.
            .tb1.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録3", "健康状態", "", Nothing, Nothing)
            .tb1.MaxLength = 1000

            .tb2.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録3", "通院状況", "", Nothing, Nothing)
            .tb2.MaxLength = 1000

            .tb3.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録3", "家族の介護方法", "", Nothing, Nothing)
            .tb3.MaxLength = 1000

            .tb5.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録2", "ケアプランの概要", "", Nothing, Nothing)
            .tb5.MaxLength = 800

            .tb6_1.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録2", "希望サービス曜日時間", "", Nothing, Nothing)
            .tb6_1.MaxLength = 800

            .tb6_2.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録2", "希望サービス内容", "", Nothing, Nothing)
            .tb6_2.MaxLength = 800

            .tb7.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録2", "サービス提供上の留意点", "", Nothing, Nothing)
            .tb7.MaxLength = 800
        End With
    End Sub
    Protected Overrides Function Createデータ_基本インスタンス() As TelmeVik.cデータ_基本
        ' The base class's basic-data instance is the subclass's basic-info record, not mData.
        Return Create基本情報データインスタンス()
    End Function

    ''' <summary>
    ''' All parameters are ignored; the list holds basic-info rows for the selected user and this
    ''' service kind, highest plan number first, and the base is then called with empty arguments.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        mViewList = MakeListOfNew("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' And [サービス区分] = {1}", mFirstCare_共通情報.Selected利用者Key, サービス種類番号), "[計画書番号] desc")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub
    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
        ' The cast fails if d is not a basic-info record. The label pads the plan number to at
        ' least two digits ("0#": 3 gives "03", 123 stays "123"), then adds a full-width space and
        ' the Japanese-era date. The value is the plan key.
        Dim dd As Abstractデータ_提供サービス計画書_基本情報v5 = d
        Return New cComboData(Format(dd.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(dd.計画基準日, False), dd.PK_計画基準)
    End Function
    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)
        ' The base class updates mSelIndex first; the index is then stored so that the next
        ' constructor restores it.
        MyBase.クライアントForm_DataListSelected(sender, e)
        作成状況ComboLastSelectedIndex = Me.mSelIndex

    End Sub
    ''' <summary>
    ''' Must run only once per instance, because each call adds the handlers again. The tb4 boxes
    ''' get only layout handlers and no change-flag handler.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler Myページ切り替えボタン._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking

        With クライアントForm
            AddHandler .tb1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb1.TextChanged, AddressOf Event_値変更

            AddHandler .tb2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb2.TextChanged, AddressOf Event_値変更

            AddHandler .tb3.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb3.TextChanged, AddressOf Event_値変更

            AddHandler .tb4_1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_3.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_4.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_5.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_6.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_7.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left

            AddHandler .tb5.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .tb5.TextChanged, AddressOf Event_値変更

            AddHandler .tb6_1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .tb6_1.TextChanged, AddressOf Event_値変更

            AddHandler .tb6_2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .tb6_2.TextChanged, AddressOf Event_値変更

            AddHandler .tb7.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .tb7.TextChanged, AddressOf Event_値変更

            AddHandler .rb援助_無_歩行.CheckedChanged, AddressOf クライアントForm_rb歩行UnChecked
            AddHandler .rb援助_無_排泄.CheckedChanged, AddressOf クライアントForm_rb排泄UnChecked
            AddHandler .rb援助_無_入浴.CheckedChanged, AddressOf クライアントForm_rb入浴UnChecked
            AddHandler .rb援助_無_整容.CheckedChanged, AddressOf クライアントForm_rb整容UnChecked
            AddHandler .rb援助_無_食事.CheckedChanged, AddressOf クライアントForm_rb食事UnChecked
            AddHandler .rb援助_無_意思疎通.CheckedChanged, AddressOf クライアントForm_rb意思疎通UnChecked
            AddHandler .rb援助_無_その他.CheckedChanged, AddressOf クライアントForm_rbその他UnChecked
        End With

    End Sub

    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' The result of the shared category-list check becomes the page button's change flag;
        ' isCancel is left untouched.
        Dim b As Boolean
        カテゴリ別共通リスト_Clicking(b)
        Myページ切り替えボタン.変更フラグ = b
    End Sub
    Public Overrides Function InvokeClearData() As Boolean
        ' Only the seven text boxes mapped to 記録2 and 記録3 are cleared here; the base clears
        ' everything else and its result is returned.
        With クライアントForm
            .tb1.TextBox1.Text = ""
            .tb2.TextBox1.Text = ""
            .tb3.TextBox1.Text = ""
            .tb5.TextBox1.Text = ""
            .tb6_1.TextBox1.Text = ""
            .tb6_2.TextBox1.Text = ""
            .tb7.TextBox1.Text = ""
        End With
        Return MyBase.InvokeClearData()
    End Function

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The subclass's print object is kept in m印刷処理クラス and exposed through 印刷処理クラス.
        m印刷処理クラス = Create印刷クラスインスタンス()
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As EventArgs)
    End Sub
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        MyBase.bcInitCombo(combo)
        ' When the base has filled the combo, a missing combo or Tag ends processing there. A Tag
        ' containing 作成者 replaces the items with active staff, shown as "Sei Mei" with the staff
        ' code as value, skipping null and inactive entries.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim tagstring As String
        tagstring = combo.Tag
        With combo
            If InStr(tagstring, "作成者") > 0 Then
                .Items.Clear()
                Dim syokuin As cデータ_ログイン
                For Each syokuin In mCashManager.mSyokuinJoho
                    If syokuin Is Nothing Then Continue For
                    If syokuin.IsYuko Then
                        .Items.Add(New cComboData(syokuin.Sei & " " & syokuin.Mei,
                                                  syokuin.SyokuinCode))
                    End If
                Next
            End If
        End With
    End Sub

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    '############################################
    '########################コントロールのサイズ
    '############################################
    Private Sub クライアントForm_TextSizeChanged_Left(sender As Object, e As EventArgs)
        ' Left column layout: each group box grows to its text box's bottom plus 10 pixels, and
        ' the next box starts 10 pixels below it, so resizing one box shifts every box beneath it.
        With クライアントForm
            .gb1.Height = .tb1.Top + .tb1.Height + 10
            .gb2.Top = .gb1.Top + .gb1.Height + 10
            .gb2.Height = .tb2.Top + .tb2.Height + 10
            .gb3.Top = .gb2.Top + .gb2.Height + 10
            .gb3.Height = .tb3.Top + .tb3.Height + 10
            .gb4.Top = .gb3.Top + .gb3.Height + 10
            ' gb4_1 to gb4_7 are stacked inside gb4 in the same way.
            .gb4_1.Height = .tb4_1.Top + .tb4_1.Height + 10
            .gb4_2.Top = .gb4_1.Top + .gb4_1.Height + 10
            .gb4_2.Height = .tb4_2.Top + .tb4_2.Height + 10
            .gb4_3.Top = .gb4_2.Top + .gb4_2.Height + 10
            .gb4_3.Height = .tb4_3.Top + .tb4_3.Height + 10
            .gb4_4.Top = .gb4_3.Top + .gb4_3.Height + 10
            .gb4_4.Height = .tb4_4.Top + .tb4_4.Height + 10
            .gb4_5.Top = .gb4_4.Top + .gb4_4.Height + 10
            .gb4_5.Height = .tb4_5.Top + .tb4_5.Height + 10
            .gb4_6.Top = .gb4_5.Top + .gb4_5.Height + 10
            .gb4_6.Height = .tb4_6.Top + .tb4_6.Height + 10
            .gb4_7.Top = .gb4_6.Top + .gb4_6.Height + 10
            .gb4_7.Height = .tb4_7.Top + .tb4_7.Height + 10

            ' gb4_1.Top acts as top padding here: with gb4_1.Top = 20, gb4_7.Top = 300 and
            ' gb4_7.Height = 50, gb4 becomes 375 pixels high.
            .gb4.Height = .gb4_1.Top + .gb4_7.Top + .gb4_7.Height + 5
        End With
    End Sub
    '############################################
    '########################コントロールのサイズ
    '############################################
    Private Sub クライアントForm_TextSizeChanged_Right(sender As Object, e As EventArgs)
        Dim gb6Hg As Integer
        With クライアントForm
            ' Right column: gb5, gb6 and gb7 are stacked in the same way as the left column.
            .gb5.Height = .tb5.Top + .tb5.Height + 10
            .gb6.Top = .gb5.Top + .gb5.Height + 10
            .gb6_1.Height = .tb6_1.Top + .tb6_1.Height + 10
            .gb6_2.Height = .tb6_2.Top + .tb6_2.Height + 10
            ' gb6 holds gb6_1 and gb6_2, and its height follows the taller one: gb6_1 at Top 20
            ' with Height 120 against gb6_2 at 90 gives gb6 a height of 150.
            If .gb6_1.Height > .gb6_2.Height Then
                gb6Hg = .gb6_1.Top + .gb6_1.Height + 10
            Else
                gb6Hg = .gb6_2.Top + .gb6_2.Height + 10
            End If
            .gb6.Height = gb6Hg
            .gb7.Top = .gb6.Top + .gb6.Height + 10
            .gb7.Height = .tb7.Top + .tb7.Height + 10
        End With
    End Sub

    Public Overrides Sub InvokeData2Screen()
        With クライアントForm
            ' The text boxes are filled first; the base then loads the remaining bound controls.
            .tb1._MyText = mData.記録3データ.健康状態
            .tb2._MyText = mData.記録3データ.通院状況
            .tb3._MyText = mData.記録3データ.家族の介護方法
            .tb5._MyText = mData.記録2データ.ケアプランの概要
            .tb6_1._MyText = mData.記録2データ.希望サービス曜日時間
            .tb6_2._MyText = mData.記録2データ.希望サービス内容
            .tb7._MyText = mData.記録2データ.サービス提供上の留意点
        End With
        MyBase.InvokeData2Screen()
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim ret As Boolean = False
        With クライアントForm
            mData.記録3データ.健康状態 = .tb1._MyText
            mData.記録3データ.通院状況 = .tb2._MyText
            mData.記録3データ.家族の介護方法 = .tb3._MyText
            mData.記録2データ.ケアプランの概要 = .tb5._MyText
            mData.記録2データ.希望サービス曜日時間 = .tb6_1._MyText
            mData.記録2データ.希望サービス内容 = .tb6_2._MyText
            mData.記録2データ.サービス提供上の留意点 = .tb7._MyText

            ' The base runs after the text copy. The "none" checks that follow blank the
            ' assistance fields after it, so they override any value the base wrote for those
            ' items.
            ret = MyBase.InvokeScreen2Data()
            '//////////////////////
            'チェックをはずすだけのコントロール
            '//////////////////////

            If .rb援助_無_歩行.Checked Then
                mData.生活状態_歩行_介助 = ""
            End If
            If .rb援助_無_排泄.Checked Then
                mData.生活状態_排泄_介助 = ""
            End If
            If .rb援助_無_入浴.Checked Then
                mData.生活状態_入浴_介助 = ""
            End If
            If .rb援助_無_整容.Checked Then
                mData.生活状態_整容_介助 = ""
            End If
            If .rb援助_無_食事.Checked Then
                mData.生活状態_食事_介助 = ""
            End If
            If .rb援助_無_意思疎通.Checked Then
                mData.生活状態_意思疎通_介助 = ""
            End If
            If .rb援助_無_その他.Checked Then
                mData.生活状態_その他_介助 = ""
            End If
        End With
        Return ret
    End Function
    ''' <summary>
    ''' CheckedChanged also fires on uncheck, but only the checked state acts. It clears the three
    ''' level buttons and blanks the stored value, so a "none" choice never leaves an old level
    ''' behind. Each handler below repeats this for its own item.
    ''' </summary>
    Private Sub クライアントForm_rb歩行UnChecked(sender As Object, e As EventArgs)
        With クライアントForm
            If .rb援助_無_歩行.Checked Then
                .rb歩行1.Checked = False
                .rb歩行2.Checked = False
                .rb歩行3.Checked = False
                Me.mData.生活状態_歩行_介助 = ""
            End If
        End With
    End Sub
    Private Sub クライアントForm_rb排泄UnChecked(sender As Object, e As EventArgs)
        With クライアントForm
            If .rb援助_無_排泄.Checked Then
                .rb排泄1.Checked = False
                .rb排泄2.Checked = False
                .rb排泄3.Checked = False
                Me.mData.生活状態_排泄_介助 = ""
            End If
        End With
    End Sub
    Private Sub クライアントForm_rb入浴UnChecked(sender As Object, e As EventArgs)
        With クライアントForm
            If .rb援助_無_入浴.Checked Then
                .rb入浴1.Checked = False
                .rb入浴2.Checked = False
                .rb入浴3.Checked = False
                Me.mData.生活状態_入浴_介助 = ""
            End If
        End With
    End Sub
    Private Sub クライアントForm_rb整容UnChecked(sender As Object, e As EventArgs)
        With クライアントForm
            If .rb援助_無_整容.Checked Then
                .rb整容1.Checked = False
                .rb整容2.Checked = False
                .rb整容3.Checked = False
                Me.mData.生活状態_整容_介助 = ""
            End If
        End With
    End Sub
    Private Sub クライアントForm_rb食事UnChecked(sender As Object, e As EventArgs)
        With クライアントForm
            If .rb援助_無_食事.Checked Then
                .rb食事1.Checked = False
                .rb食事2.Checked = False
                .rb食事3.Checked = False
                Me.mData.生活状態_食事_介助 = ""
            End If
        End With
    End Sub
    Private Sub クライアントForm_rb意思疎通UnChecked(sender As Object, e As EventArgs)
        With クライアントForm
            If .rb援助_無_意思疎通.Checked Then
                .rb意思疎通1.Checked = False
                .rb意思疎通2.Checked = False
                .rb意思疎通3.Checked = False
                Me.mData.生活状態_意思疎通_介助 = ""
            End If
        End With
    End Sub
    Private Sub クライアントForm_rbその他UnChecked(sender As Object, e As EventArgs)
        With クライアントForm
            If .rb援助_無_その他.Checked Then
                .rbその他1.Checked = False
                .rbその他2.Checked = False
                .rbその他3.Checked = False
                Me.mData.生活状態_その他_介助 = ""
            End If
        End With
    End Sub
End Class

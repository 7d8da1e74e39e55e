''' <summary>
''' Adds a combo of creation-status records to the plan-document print dialog. The constructor keeps
''' the record array, the index to preselect and the caption for the combo's group box. Init印刷Dialog
''' writes that caption, and the load step fills the combo through the subclass's
''' make作成状況リストcombodata, then selects the stored index. On OK, when no target record was given, the
''' selected item supplies mKeyOf関連データ and the matching array entry becomes PrintTargetData before
''' the base OK handling runs. The second class, for service-plan documents, locks the combo and
''' adds an out-of-frame creation date and a consent-text box, whose text is loaded from and saved
''' back to M_初期値情報.
''' </summary>
Public MustInherit Class Abstract印刷_計画書関連_作成リストあり
    Inherits Abstract印刷_計画書関連_基本

    ''' <summary>
    ''' Combo items are added in this array's order, so a combo SelectedIndex also indexes this
    ''' array in the OK handler.
    ''' </summary>
    Private m作成状況データリスト() As cデータ_基本

    ''' <summary>
    ''' Assigned straight to the combo's SelectedIndex when the list is non-empty, so it must then
    ''' lie within the array's bounds.
    ''' </summary>
    Protected mSelected作成状況リストIndex As Integer
    Private m項目名Is対象帳票作成日 As String

    Protected MustOverride Function make作成状況リストcombodata(ByVal TargetData As TelmeVik.cデータ_基本) As cComboData
    Protected MustOverride ReadOnly Property Dlg印刷ダイアログ_作成リストあり() As AbstractDlg印刷_計画書関連_作成リストあり


    Protected ReadOnly Property 作成状況データリスト() As cデータ_基本()
        Get
            Return m作成状況データリスト
        End Get
    End Property

    Public Sub New(ByVal arg項目名Is対象帳票作成日 As String, ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト() As cデータ_基本, ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom, argFK_利用者, argTargetデータ, argKeyOf関連データ)
        mSelected作成状況リストIndex = argSelected作成状況リストIndex
        m項目名Is対象帳票作成日 = arg項目名Is対象帳票作成日
        m作成状況データリスト = argArray作成状況リスト
    End Sub

    ''' <summary>
    ''' Hands the base class the subclass's dialog, so base setup and OK handling act on the same
    ''' form as this class.
    ''' </summary>
    Protected Overrides ReadOnly Property Dlg印刷_計画書関連_基本() As AbstractDlg印刷_計画書関連_基本
        Get
            Return Dlg印刷ダイアログ_作成リストあり
        End Get
    End Property

    Protected Overrides Sub Init印刷Dialog()
        MyBase.Init印刷Dialog()
        Dlg印刷ダイアログ_作成リストあり.gb対象帳票作成日.Text = m項目名Is対象帳票作成日
    End Sub
    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()

        With Dlg印刷ダイアログ_作成リストあり
            make作成対象帳票ComboList()

        End With

    End Sub
    Private Sub make作成対象帳票ComboList()

        AddItemsTo作成対象帳票ComboList(Dlg印刷ダイアログ_作成リストあり.cmb対象帳票作成日)

        With Dlg印刷ダイアログ_作成リストあり.cmb対象帳票作成日
            ' With an empty array nothing is selected (-1), which the OK handler then refuses with
            ' a message.
            If .Items.Count > 0 Then
                .SelectedIndex = mSelected作成状況リストIndex
            Else
                .SelectedIndex = -1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Clearing first keeps a repeated load from duplicating items; exactly one item is added per
    ''' array entry, keeping positions aligned with the array.
    ''' </summary>
    Protected Overridable Sub AddItemsTo作成対象帳票ComboList(ByVal TargetCombo As System.Windows.Forms.ComboBox)

        TargetCombo.Items.Clear()

        Dim arg As cComboData, Data As cデータ_基本
        For Each Data In 作成状況データリスト
            arg = make作成状況リストcombodata(Data)
            TargetCombo.Items.Add(arg)
        Next
    End Sub


    Protected Overrides Sub Dlg印刷_btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Dlg印刷ダイアログ_作成リストあり
            ' With no selection the dialog stays open and the base OK handling is skipped.
            If .cmb対象帳票作成日.SelectedIndex = -1 Then
                MsgBox(印刷ドキュメント名 & "が選択されていません。")
                Exit Sub
            End If
            ' The combo is used only when the constructor got no target record; choosing item 2
            ' makes array entry 2 the target and its item's 内部キー, as an Integer, the related key.
            If Is一覧印刷() Then
                mKeyOf関連データ = CType(CType(.cmb対象帳票作成日.SelectedItem, cComboData).内部キー, Integer)
                PrintTargetData = m作成状況データリスト(.cmb対象帳票作成日.SelectedIndex)
            End If
        End With
        MyBase.Dlg印刷_btnOK_Click(sender, e)

    End Sub
    ''' <summary>
    ''' True when PrintTargetData is Nothing, meaning the record to print must come from the combo.
    ''' </summary>
    Private Function Is一覧印刷() As Boolean
        Return (PrintTargetData Is Nothing)
    End Function
End Class

''' <summary>
''' 作成年月の有無はデータが異なるので、印刷画面全体を引数で渡すのではなく、上の情報部を渡す
''' </summary>
Public MustInherit Class Abstract印刷_計画書関連_作成リストあり_サービス計画書系
    Inherits Abstract印刷_計画書関連_作成リストあり

    ''' <summary>
    ''' Set from the date control when screen values are read and exposed through 枠外作成年月日.
    ''' </summary>
    Private m枠外作成年月日 As Date

    Protected MustOverride ReadOnly Property Dlg印刷ダイアログ_作成リストあり_サービス計画書系() As AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系

    '同意欄文章を求めてくるもの
    Protected MustOverride Property 初期値情報_利用者同意欄文章() As String

    Protected MustOverride ReadOnly Property 利用者同意欄文章_フィールド名() As String
    Protected MustOverride ReadOnly Property 利用者同意欄文章_未設定時文字列() As String

    Public Sub New(ByVal arg項目名Is対象帳票作成日 As String, ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト() As cデータ_基本, ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New(arg項目名Is対象帳票作成日, ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)

    End Sub

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり() As AbstractDlg印刷_計画書関連_作成リストあり
        Get
            Return Dlg印刷ダイアログ_作成リストあり_サービス計画書系
        End Get
    End Property

    Public ReadOnly Property 枠外作成年月日() As Date
        Get
            Return m枠外作成年月日
        End Get
    End Property
    '画面→フィールド
    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()

        With Dlg印刷ダイアログ_作成リストあり_サービス計画書系
            m枠外作成年月日 = .date枠外作成年月日._My日付
            ' The same date is also written to PropRes.
            PropRes.印刷設定_居宅サービス計画_枠外作成年月日 = .date枠外作成年月日._My日付

        End With
        Screen2Field_同意欄文章()

    End Sub

    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()

        With Dlg印刷ダイアログ_作成リストあり_サービス計画書系
            ' The base load has already filled and selected the combo; disabling it here leaves
            ' the constructor's index as the choice.
            .cmb対象帳票作成日.Enabled = False
            ' Each load starts the date at the current moment.
            .date枠外作成年月日._My日付 = Now()

            .txt同意欄文章.ImeMode = Windows.Forms.ImeMode.[On]
        End With
        Load時Controlセット_同意欄文章()
    End Sub

#Region " 同意欄文章関連 "
    Protected Sub Screen2Field_同意欄文章()
        With Dlg印刷ダイアログ_作成リストあり_サービス計画書系
            '初期値情報保存
            If 初期値情報_利用者同意欄文章 <> .txt同意欄文章.Text Then
                初期値情報_利用者同意欄文章 = .txt同意欄文章.Text
                Save同意欄_交付欄_文章To初期値情報(利用者同意欄文章_フィールド名, .txt同意欄文章.Text)
            End If
        End With
    End Sub

    Protected Sub Load時Controlセット_同意欄文章()
        ' An empty stored text falls back to the subclass's default wording.
        If 初期値情報_利用者同意欄文章 <> "" Then
            Dlg印刷ダイアログ_作成リストあり_サービス計画書系.txt同意欄文章.Text = (初期値情報_利用者同意欄文章)
        Else
            Dlg印刷ダイアログ_作成リストあり_サービス計画書系.txt同意欄文章.Text = (利用者同意欄文章_未設定時文字列)
        End If

    End Sub

    Protected Sub Save同意欄_交付欄_文章To初期値情報(ByVal Field As String, ByVal Text As String)
        With fc.AdoObj_Upd
            ' Opens an update recordset on the M_初期値情報 row whose 更新キー equals the cached key, with
            ' single quotes in the key doubled inside the SQL literal.
            .GetRs_Update("M_初期値情報", String.Format("[更新キー] =  '{0}'", Replace(String.Format("{0}", mCashManager.m初期値情報.更新キー), "'", "''")))
            .SetString(Field, Text)
            .Update()
        End With
    End Sub
#End Region

End Class

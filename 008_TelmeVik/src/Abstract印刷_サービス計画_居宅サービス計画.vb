' Prints home care plan sheets and their related records (weekly schedule, staff meeting, inquiry,
' monitoring) for one user. DoPrint印刷後 reads two settings that turn ActiveReports printing and the
' older cell-list printing on or off, then calls doPrint各計画書毎の印刷. That method loads or reuses each
' checked record, collects reports and/or fills the cell list, and opens a preview. Dialog options
' go both ways through PropIni: InvokeLoad時Controlセット copies stored values into the checkboxes,
' and InvokeDlg印刷Screen2Field writes them back. The sheets 1–3 subclass always prints landscape.
' The 4_5_6 subclass takes a list of detail records, selects the matching plan sheet 1 and detail
' entry, and reloads the target if another detail entry is chosen.
Imports cPC = FcReports.c印刷プレビューActiveReports
Imports DataDynamics.ActiveReports
Public MustInherit Class Abstract印刷_サービス計画_居宅サービス計画
    Inherits Abstract印刷_計画書関連_作成リストあり_サービス計画書系

    Public MustOverride ReadOnly Property Dlg印刷_居宅サービス計画() As AbstractDlg印刷_サービス計画_居宅サービス計画

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり_サービス計画書系() As AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
        Get
            Return Dlg印刷_居宅サービス計画
        End Get
    End Property

    Sub New(ByVal ParentFom As Form,
                  ByVal argFK_利用者 As String,
                  ByVal argArray作成状況リスト() As cデータ_基本,
                ByVal argSelected作成状況リストIndex As Integer,
                  ByVal argTargetデータ As cデータ_基本,
            ByVal argKeyOf関連データ As Integer)
        MyBase.new("サービス計画書（１）の計画作成（変更）日", ParentFom, argFK_利用者, argArray作成状況リスト,
             argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    End Sub

    Dim mデータ_計画書1 As cデータ_計画書_計画書1
    Dim mデータ_週間計画表 As cデータ_計画書_計画書3
    Dim mデータ_担当者会議 As cデータ_サービス担当者会議
    Dim mデータ_照会内容 As cデータ_照会内容
    Dim mデータ_モニタリング As cデータ_モニタリング評価

    Dim mIsActiveReports印刷 As Boolean = True
    Dim mIs旧式印刷 As Boolean = False

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        ' Starts as "居宅サービス計画"; a section whose type matches the print target overwrites it, and
        ' the user's name is put in front at the end.
        Dim ドキュメント名 = 印刷ドキュメント名

#Region "計画書１（２）共通の処理"
        ' Read once and passed to the plan 2, weekly, meeting and inquiry reports.
        Dim is第三表の署名欄計画書1以外対象 As Boolean = PropIni.計画書_居宅_署名欄計画書1のみ

        ' The "signature only on sheet 1" setting applies to every print. When printing from
        ' sheet 1 with its detail rows not yet loaded, they are loaded first.
        If TypeOf Me.PrintTargetData Is cデータ_計画書_計画書1 Then
            mデータ_計画書1 = CType(Me.PrintTargetData, cデータ_計画書_計画書1)
            ' Detail rows are loaded when missing, and the name stays the default. If they were
            ' already loaded, the name follows the checkbox: with sheet 1 checked it becomes
            ' "計画書（１）".
            If mデータ_計画書1.計画書2_詳細行データ Is Nothing Then
                mデータ_計画書1.Load計画書2_詳細行データ()
            Else
                If Dlg印刷_居宅サービス計画.chkサービス計画書1.Checked Then
                    ドキュメント名 = "計画書（１）"
                Else
                    ドキュメント名 = "計画書（２）"
                End If
            End If
        Else
            ' For any other target, plan sheet 1 is loaded through the related key, because every
            ' later report takes it as an argument.
            mデータ_計画書1 = New cデータ_計画書_計画書1
            mデータ_計画書1.LoadData("", String.Format("[FK_計画_基準] = {0}", mKeyOf関連データ), "")
        End If
        Dim Tmpコレクション As New List(Of DataDynamics.ActiveReports.ActiveReport)

        With Dlg印刷_居宅サービス計画
            If (.chkサービス計画書1.Checked) Then
                ' Each checked sheet can come out from both print engines, one per flag. The 事業者用
                ' box adds a second copy, passing True to the report or 2 to the older print call.
                If mIsActiveReports印刷 Then
                    Dim rp As New rpt居宅サービス計画書1(mデータ_計画書1, False)
                    Tmpコレクション.Add(rp)
                End If
                If mIs旧式印刷 Then mデータ_計画書1.PrintKeikakusyo1(1, arg印刷データ)
                If .chk計画書1事業者用.Checked Then
                    If mIsActiveReports印刷 Then
                        Dim rp As New rpt居宅サービス計画書1(mデータ_計画書1, True)
                        Tmpコレクション.Add(rp)
                    End If
                    If mIs旧式印刷 Then mデータ_計画書1.PrintKeikakusyo1(2, arg印刷データ)
                End If
            End If

            If .chkサービス計画書2.Checked Then

                If mIsActiveReports印刷 Then
                    Dim rp As New rpt居宅サービス計画書2(mデータ_計画書1, False, is第三表の署名欄計画書1以外対象)
                    Tmpコレクション.Add(rp)
                End If
                If mIs旧式印刷 Then mデータ_計画書1.PrintKeikakusyo2(1, arg印刷データ)
                If .chk計画書1事業者用.Checked Then
                    If mIsActiveReports印刷 Then
                        Dim rp As New rpt居宅サービス計画書2(mデータ_計画書1, True, is第三表の署名欄計画書1以外対象)
                        Tmpコレクション.Add(rp)
                    End If
                    If mIs旧式印刷 Then mデータ_計画書1.PrintKeikakusyo2(2, arg印刷データ)
                End If
            End If
#End Region

#Region "週間サービス計画表"
            If .chk週間計画表.Checked Then
                If TypeOf Me.PrintTargetData Is cデータ_計画書_計画書3 Then
                    ドキュメント名 = "週間計画表"
                    mデータ_週間計画表 = CType(Me.PrintTargetData, cデータ_計画書_計画書3)
                Else
                    mデータ_週間計画表 = New cデータ_計画書_計画書3("T_サービス計画_居宅_週間計画表_01基本", "T_サービス計画_居宅_週間計画表_02スケジュール")
                    mデータ_週間計画表.LoadData("", String.Format("[FK_計画_基準] = '{0}'", mKeyOf関連データ), "")
                End If
                If mIsActiveReports印刷 Then
                    Dim rp As New rpt週間サービス計画表(mデータ_計画書1, mデータ_週間計画表, is第三表の署名欄計画書1以外対象)
                    Tmpコレクション.Add(rp)
                End If
                If mIs旧式印刷 Then
                    mデータ_週間計画表.Print週間計画書(mデータ_計画書1.利用者_氏名, mデータ_計画書1.利用者_性別, mデータ_計画書1.S計画変更日, mデータ_計画書1.計画書番号, "", arg印刷データ)
                End If
            End If
#End Region

#Region "サービス担当者会議"
            If .chk担当者会議.Checked Then
                If TypeOf Me.PrintTargetData Is cデータ_サービス担当者会議 Then
                    ドキュメント名 = "担当者会議"
                    mデータ_担当者会議 = CType(Me.PrintTargetData, cデータ_サービス担当者会議)
                Else
                    mデータ_担当者会議 = New cデータ_サービス担当者会議
                    mデータ_担当者会議.LoadData("", String.Format("[FK_計画_基準] = '{0}'", mKeyOf関連データ), "Order by [開催日] desc, [回数] desc")
                End If
                ' An empty 更新キー counts as not created: a message is shown and that sheet adds
                ' nothing to either output.
                If mデータ_担当者会議.更新キー <> "" Then
                    If mIsActiveReports印刷 Then
                        Dim rp As New rpt居宅サービス担当者会議(mデータ_担当者会議, mデータ_計画書1, is第三表の署名欄計画書1以外対象)
                        Tmpコレクション.Add(rp)
                    End If
                    If mIs旧式印刷 Then mデータ_担当者会議.PrintKeikakusyo(1, arg印刷データ, mデータ_計画書1)
                Else
                    MsgBox("「担当者会議」は未作成です。")
                End If
            End If
#End Region

#Region "照会内容"
            If .chk照会内容.Checked Then
                If TypeOf Me.PrintTargetData Is cデータ_照会内容 Then
                    ドキュメント名 = "照会内容"
                    mデータ_照会内容 = CType(Me.PrintTargetData, cデータ_照会内容)
                Else
                    mデータ_照会内容 = New cデータ_照会内容
                    mデータ_照会内容.LoadData("", String.Format("[FK_計画_基準] = '{0}'", mKeyOf関連データ), "Order by [作成年月日] desc, [計画書番号] desc, [基本seq番号] desc")
                End If
                If mデータ_照会内容.更新キー <> "" Then
                    If mIsActiveReports印刷 Then
                        Dim rp As New rpt居宅サービス照会内容(mデータ_計画書1, mデータ_照会内容, is第三表の署名欄計画書1以外対象)
                        Tmpコレクション.Add(rp)
                    End If
                    If mIs旧式印刷 Then mデータ_照会内容.PrintKeikakusyo(1, arg印刷データ, mデータ_計画書1)
                Else
                    MsgBox("「照会内容」は未作成です。")
                End If

            End If
#End Region

#Region "モニタリング評価"
            If .chkモニタリング.Checked Then
                If TypeOf Me.PrintTargetData Is cデータ_モニタリング評価 Then
                    ドキュメント名 = "モニタリング"
                    mデータ_モニタリング = CType(Me.PrintTargetData, cデータ_モニタリング評価)
                Else
                    mデータ_モニタリング = New cデータ_モニタリング評価
                    mデータ_モニタリング.LoadData("", String.Format("[FK_計画_基準] = '{0}'", mKeyOf関連データ), "Order by [作成年月日] desc, [計画書番号] desc, [基本_詳細番号] desc")
                End If
                If mデータ_モニタリング.更新キー <> "" Then
                    If mIsActiveReports印刷 Then
                        Dim rp As New rptモニタリング評価(mデータ_計画書1, mデータ_モニタリング)
                        Tmpコレクション.Add(rp)
                    End If
                    If mIs旧式印刷 Then mデータ_モニタリング.PrintKeikakusyo(1, arg印刷データ, mデータ_計画書1)
                Else
                    MsgBox("「モニタリング＆評価」は未作成です。")
                End If
            End If
#End Region

        End With

        ' Sections are handled in order with monitoring last, so the name is "モニタリング" only when
        ' the target is a monitoring record. In that case every collected report prints portrait,
        ' even if plan sheet 1 was also checked; otherwise they print landscape.
        If mIsActiveReports印刷 AndAlso Tmpコレクション.Count > 0 Then
            Dim ar印刷方向 As FcReports.AR_en.印刷_方向 = FcReports.AR_en.印刷_方向.よこ
            If ドキュメント名 = "モニタリング" Then ar印刷方向 = FcReports.AR_en.印刷_方向.たて
            ドキュメント名 = mデータ_計画書1.利用者_氏名 & ドキュメント名
            Dim Pc As New cPC(ar印刷方向, ドキュメント名, fcReport印刷.Get印刷設定(True, True), False)
            Pc.Show(Tmpコレクション)
        End If
    End Sub


    ''' <summary>
    ''' The signature columns are stored as one code: 0 means both boxes, 1 only 交付者, 2 only 利用者同意,
    ''' 3 neither. InvokeLoad時Controlセット decodes the same values.
    ''' </summary>
    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()

        With Dlg印刷_居宅サービス計画
            '計画書・・署名欄
            If .chk交付者署名.Checked And .chk利用者同意署名.Checked Then
                PropIni.計画書_居宅_署名欄 = 0
            ElseIf .chk交付者署名.Checked And (.chk利用者同意署名.Checked = False) Then
                PropIni.計画書_居宅_署名欄 = 1
            ElseIf (.chk交付者署名.Checked = False) And .chk利用者同意署名.Checked Then
                PropIni.計画書_居宅_署名欄 = 2
            Else
                PropIni.計画書_居宅_署名欄 = 3
            End If
            '事業所用

            PropIni.計画書_居宅_事業所用 = .chk計画書1事業者用.Checked

            PropIni.計画書_居宅_モニタリング記録者 = .chkモニタリング記録者.Checked
            PropIni.計画書_居宅_担当者会議出席者捺印 = .chk担当者会議_出席者捺印欄.Checked
            PropIni.計画書_計画書2行中改ページしない = .chk計画書2改ページしない.Checked

            PropRes.Dlg計画書_利用者同意欄の文章 = .txt同意欄文章.Text

            PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 = .chk作成年月日_未入力でも印刷する.Checked

            ' These two values are saved only while their checkboxes are enabled, so a disabled
            ' box leaves the stored setting unchanged.
            If .chk署名捺印欄計画書1のみ.Enabled Then PropIni.計画書_居宅_署名欄計画書1のみ = .chk署名捺印欄計画書1のみ.Checked
            If .chk代筆者名_続柄欄を設ける.Enabled Then PropIni.計画書_代筆者名_続柄欄を設ける = .chk代筆者名_続柄欄を設ける.Checked

        End With
    End Sub

    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()

        With Dlg印刷_居宅サービス計画

            ' A stored value outside 0–3 leaves both signature boxes as they were.
            Select Case PropIni.計画書_居宅_署名欄
                Case 0
                    .chk交付者署名.Checked = True
                    .chk利用者同意署名.Checked = True
                Case 1
                    .chk交付者署名.Checked = True
                    .chk利用者同意署名.Checked = False
                Case 2
                    .chk交付者署名.Checked = False
                    .chk利用者同意署名.Checked = True
                Case 3
                    .chk交付者署名.Checked = False
                    .chk利用者同意署名.Checked = False
            End Select

            '事業所用
            .chk計画書1事業者用.Checked = PropIni.計画書_居宅_事業所用


            .chkモニタリング記録者.Checked = PropIni.計画書_居宅_モニタリング記録者
            .chk担当者会議_出席者捺印欄.Checked = PropIni.計画書_居宅_担当者会議出席者捺印

            ' Only a True setting is applied; with False the checkbox keeps its current state.
            If PropIni.計画書_計画書2行中改ページしない Then .chk計画書2改ページしない.Checked = True
            '利用者様署名のみ　を計画書1で代筆者署名欄設ける
            .chk署名捺印欄計画書1のみ.Checked = PropIni.計画書_居宅_署名欄計画書1のみ
            .chk代筆者名_続柄欄を設ける.Checked = PropIni.計画書_代筆者名_続柄欄を設ける

        End With

    End Sub

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "居宅サービス計画"
        End Get
    End Property

    ''' <summary>
    ''' The target must be plan sheet 1 data. The label is a three-character prefix, the plan number
    ''' padded to two digits, and the Japanese-era change date, for example "小:03 " followed by the
    ''' date. The internal key is FK_計画_基準 as text.
    ''' </summary>
    Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
        Dim String小規模 As String
        Dim wTK計画書1 As cデータ_計画書_計画書1 = CType(TargetData, cデータ_計画書_計画書1)
        String小規模 = Space(3)
        If wTK計画書1.Is小規模多機能計画 Then
            String小規模 = "小:"
            If fc.Is複合型サービス版_認証済み Then
                String小規模 = Replace(String小規模, "小", "複")
            End If
        End If

        Return New cComboData(String小規模 & Format(wTK計画書1.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(CType(TargetData, cデータ_計画書_計画書1).S計画変更日, False), CStr(wTK計画書1.FK_計画_基準))
    End Function

    Protected Overrides Sub Dlg印刷_btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Needs a user and a plan sheet 1 entry before the base OK handling runs.
        If mFK_利用者 = "" Then
            MsgBox("利用者が選択されていません。")
            Exit Sub
        End If

        If Dlg印刷_居宅サービス計画.cmb対象帳票作成日.SelectedIndex = -1 Then
            MsgBox("計画書(1)が選択されていません。")
            Exit Sub
        End If

        MyBase.Dlg印刷_btnOK_Click(sender, e)

    End Sub

    Protected Overrides Property 初期値情報_利用者同意欄文章() As String
        Get
            Return mCashManager.m初期値情報.計画書2_利用者同意欄文章
        End Get
        Set(ByVal value As String)
            mCashManager.m初期値情報.計画書2_利用者同意欄文章 = value
        End Set
    End Property

    Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名() As String
        Get
            Return "計画書2_利用者同意欄文章"
        End Get
    End Property

    Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列() As String
        Get
            Return "上記の内容について交付及び説明を受け同意いたします。"
        End Get
    End Property

    Protected Overrides Sub DoPrint印刷後()
        ' Both engine flags are read again on every print, so a settings change takes effect on
        ' the next print.
        mIsActiveReports印刷 = PropIni.Is居宅サービス計画書_AR印刷
        mIs旧式印刷 = PropIni.Is居宅サービス計画書_通常印刷

        ' A new list is made each time, so the older preview shows pages 0 to Count − 1 of this
        ' print only.
        Module上の印刷データ = New List(Of List(Of c印刷_Cell))
        doPrint各計画書毎の印刷(Module上の印刷データ)

        If mIs旧式印刷 Then
            Dim frm As New c印刷プレビュー(Its印刷方向, 印刷ドキュメント名)
            frm.Show(0, Module上の印刷データ.Count - 1)
        End If
    End Sub
End Class


Public Class c印刷_サービス計画_居宅サービス計画_1_2_3
    Inherits Abstract印刷_サービス計画_居宅サービス計画

    Sub New(ByVal ParentFom As Form,
                  ByVal argFK_利用者 As String,
                  ByVal argArray作成状況リスト() As cデータ_基本,
                  ByVal argSelected作成状況リストIndex As Integer,
                   ByVal arg印刷方向 As en.印刷_方向,
                  ByVal argTargetデータ As cデータ_基本,
             ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    End Sub

    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.よこ
        End Get
    End Property

    ''' <summary>
    ''' Set by Create印刷Dialog; the dialog property returns Nothing until then.
    ''' </summary>
    Dim ItsDlg印刷_居宅サービス計画 As Dlg印刷_サービス計画_居宅サービス計画_1_2_3
    Protected Overrides Sub Create印刷Dialog()
        ItsDlg印刷_居宅サービス計画 = New Dlg印刷_サービス計画_居宅サービス計画_1_2_3()
    End Sub

    Public Overrides ReadOnly Property Dlg印刷_居宅サービス計画() As AbstractDlg印刷_サービス計画_居宅サービス計画
        Get
            Return ItsDlg印刷_居宅サービス計画
        End Get
    End Property

End Class

Public Class c印刷_サービス計画_居宅サービス計画_4_5_6
    Inherits Abstract印刷_サービス計画_居宅サービス計画
    Sub New(ByVal argm印刷対象帳票名 As String,
                 ByVal ParentFom As Form,
                  ByVal argFK_利用者 As String,
                  ByVal argArray計画書1作成状況リスト() As cデータ_基本,
                ByVal argSelected作成状況リストIndex As Integer,
      ByVal arg印刷方向 As en.印刷_方向,
                  ByVal argTargetデータ As cデータ_基本,
             ByVal argKeyOf関連データ As Integer,
             ByVal array詳細作成状況リスト() As cデータ_基本)
        MyBase.New(ParentFom, argFK_利用者, argArray計画書1作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
        ' Kept for the detail combo, which is built when the dialog loads.
        m詳細作成状況リスト = array詳細作成状況リスト
        m印刷対象帳票名 = argm印刷対象帳票名
        m印刷方向 = arg印刷方向
    End Sub

    Dim m詳細作成状況リスト() As cデータ_基本
    Dim m印刷対象帳票名 As String
    Dim m印刷方向 As en.印刷_方向
    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return m印刷方向
        End Get
    End Property

    Dim ItsDlg印刷_居宅サービス計画 As Dlg印刷_サービス計画_居宅サービス計画_4_5_6
    Protected Overrides Sub Create印刷Dialog()
        ItsDlg印刷_居宅サービス計画 = New Dlg印刷_サービス計画_居宅サービス計画_4_5_6()
    End Sub

    Public Overrides ReadOnly Property Dlg印刷_居宅サービス計画() As AbstractDlg印刷_サービス計画_居宅サービス計画
        Get
            Return ItsDlg印刷_居宅サービス計画
        End Get
    End Property

    Protected Overrides Sub InvokeLoad時Controlセット()
        Dim i As Integer
        ' Picks the plan sheet 1 whose plan number equals the target's related plan number, and
        ' only then runs the base load. If nothing matches, the index passed in is kept.
        For i = 0 To Me.作成状況データリスト.Length - 1
            'PrintTargetData.FK_計画_基準以外に比較する項目
            If CType(Me.作成状況データリスト(i), cデータ_計画書_計画書1).計画書番号 =
                     CType(PrintTargetData, Abstractデータ_サービス計画_居宅サービス計画_4_5_6).関連計画書1_計画書番号 Then
                mSelected作成状況リストIndex = i
                Exit For
            End If
        Next

        MyBase.InvokeLoad時Controlセット()

        ItsDlg印刷_居宅サービス計画.gb詳細_作成日.Text = m印刷対象帳票名
        make詳細作成状況ComboList()
    End Sub

    Private Sub make詳細作成状況ComboList()
        With ItsDlg印刷_居宅サービス計画.cmb詳細_作成日
            .Items.Clear()
            Dim wTK基本 As Abstractデータ_サービス計画_居宅サービス計画_4_5_6
            Dim comboData As cComboData
            ' Every list element must be a subclass of the 4_5_6 record type. The entry whose
            ' internal key equals the target's 更新キー gets selected; if several match, the last one
            ' wins, and if none match nothing is selected and OK will refuse.
            For Each wTK基本 In m詳細作成状況リスト
                .Items.Add(wTK基本.CreateComboDataBy計画書毎)
            Next
            For Each comboData In .Items
                If comboData.内部キー = PrintTargetData.更新キー Then
                    .SelectedItem = comboData
                End If
            Next
        End With
    End Sub

    Protected Overrides Sub Dlg印刷_btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c詳細作成日ComboBox As cComboData
        Dim ID As String
        With ItsDlg印刷_居宅サービス計画
            If .cmb詳細_作成日.SelectedIndex = -1 Then
                MsgBox(Me.印刷ドキュメント名 & "が選択されていません。")
                Exit Sub
            End If

            c詳細作成日ComboBox = CType(.cmb詳細_作成日.SelectedItem, cComboData)
            ID = c詳細作成日ComboBox.内部キー

            ' A different detail entry reloads PrintTargetData itself by its 更新キー, with quotes
            ' doubled, before the base checks and printing use it.
            If Me.PrintTargetData.更新キー <> ID Then
                Me.PrintTargetData.LoadData("", String.Format("[更新キー] = '{0}'", Replace(ID, "'", "''")), "")
            End If

        End With
        MyBase.Dlg印刷_btnOK_Click(sender, e)
    End Sub

End Class

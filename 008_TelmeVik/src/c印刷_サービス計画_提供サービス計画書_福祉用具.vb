''' <summary>
''' Drives printing of a welfare-equipment service plan. It creates the print dialog and fills it
''' when loaded, with texts chosen by the edition of the selected plan. Changing the selected
''' creation date replaces the print target and reapplies the edition-specific display. On OK, the
''' dialog choices go to settings, and changed agreement text is written to the initial-value table
''' and cache. After printing, a preview opens with reports chosen by edition and checkboxes:
''' edition 1 uses the H26 reports with explicit margins.
''' </summary>
Public Class c印刷_サービス計画_提供サービス計画書_福祉用具
    Inherits Abstract印刷_計画書関連_作成リストあり
    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New("", ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    End Sub
    Private dlg印刷_福祉用具 As Dlg印刷_サービス計画_提供サービス計画書_福祉用具
    Protected Overrides Sub Create印刷Dialog()
        ' Only creates the dialog; Dlg印刷ダイアログ_作成リストあり returns this field, and handlers are
        ' attached when the dialog has loaded.
        dlg印刷_福祉用具 = New Dlg印刷_サービス計画_提供サービス計画書_福祉用具

    End Sub


    Private Sub Printer_Loaded印刷ダイアログ_福祉用具(sender As Object, e As EventArgs) Handles Me.Loaded印刷ダイアログ
        ' A target already supplied is kept; otherwise the combo's current selection picks the
        ' matching entry of 作成状況データリスト.
        If dlg印刷_福祉用具.cmb対象帳票作成日.SelectedIndex > -1 Then
            If Me.PrintTargetData Is Nothing Then
                Me.PrintTargetData = MyBase.作成状況データリスト(dlg印刷_福祉用具.cmb対象帳票作成日.SelectedIndex)
            End If
        End If
        Dim edition As Integer = getEdition()

        With dlg印刷_福祉用具
            switchDisplay(edition)

            AddHandler .cmb対象帳票作成日.SelectedIndexChanged, AddressOf cmb対象帳票作成日_SelectedIndexChanged
            AddHandler .chk個別援助計画書.CheckedChanged, AddressOf chk個別援助計画書_CheckedChanged

            '選択肢を個別援助計画書管のみにする。
            .chk個別援助計画書.Checked = True
            ' The plan is preselected and the monitoring sheet cleared, so only the plan prints
            ' unless the user changes it.
            .chkモニタリングシート.Checked = False

            ' 福祉用具個別援助計画書は、作成日タブからの選択を行わせる。
            .cmb対象帳票作成日.Enabled = False

            ' Restores the last choices, which Dlg印刷_btnOK_Click writes back to PropIni.
            If PropIni.PrintOption福祉用具個別援助計画_管理番号印刷 Then
                .Rdo管理番号印刷_する.Checked = True
            Else
                .Rdo管理番号印刷_しない.Checked = True
            End If
            If PropIni.PrintOption福祉用具個別援助計画_自社情報印刷 Then
                .Rdo自社情報印刷_する.Checked = True
            Else
                .Rdo自社情報印刷_しない.Checked = True
            End If

        End With
    End Sub

    Private Sub cmb対象帳票作成日_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' The combo index is used directly as an index into 作成状況データリスト, so both lists must stay in
        ' the same order.
        If dlg印刷_福祉用具.cmb対象帳票作成日.SelectedIndex > -1 Then
            Me.PrintTargetData = MyBase.作成状況データリスト(dlg印刷_福祉用具.cmb対象帳票作成日.SelectedIndex)
        End If
        switchDisplay(getEdition())
    End Sub

    ''' <summary>
    ''' Defaults to edition 1 when there is no target; otherwise the target is cast to the plan
    ''' type, which throws if it is another type.
    ''' </summary>
    Private Function getEdition() As Integer
        Dim edition As Integer = 1
        If Not Me.PrintTargetData Is Nothing Then
            edition = CType(Me.PrintTargetData, cデータ_サービス計画_提供サービス計画書_福祉用具).エディション
        End If
        Return edition
    End Function
    Private Sub switchDisplay(ByVal edition As Integer)
        With dlg印刷_福祉用具
            ' Stored text for this edition wins; an empty stored value falls back to the built-in
            ' sentence for that edition.
            If Me.初期値情報_利用者同意欄文章 <> "" Then
                .txt同意欄文章.Text = Me.初期値情報_利用者同意欄文章
            Else
                .txt同意欄文章.Text = IIf(edition = 1, "以上、福祉用具サービス計画の内容について説明を受け、内容に同意し、計画書の交付を受けました。", "以上、福祉用具個別援助計画書に基づき、サービス提供を行います。").ToString()
            End If
            ' MaxLength limits typing only, so stored text set above is not cut to 52 characters.
            .txt同意欄文章.MaxLength = 52
            .txt同意欄文章.Width = 640

            .grp印刷オプション.Width = 708
            .Width = 741
            .txt同意欄文章.Visible = .chk個別援助計画書.Checked

            .btnOK.Location = New System.Drawing.Point(530, 447)
            .btnCancel.Location = New System.Drawing.Point(630, 447)

            '変更する箇所まとめ
            .Text = IIf(edition = 1, "印刷設定 福祉用具サービス計画書", "印刷設定 福祉用具個別援助計画書").ToString()
            ' Edition 1 uses the "サービス計画書" wording, and every other edition value uses "個別援助計画書".
            If Not edition = 1 Then
                .lblTitle1.Text = "※福祉用具個別援助計画書は、『一般社団法人　全国福祉用具専門相談員協会』"
                .lblTitle2.Text = "「ふくせん福祉用具個別援助計画書」「ふくせんモニタリングシート」に準拠しています。"
                .chk個別援助計画書.Text = "個別援助計画書"
            Else
                .lblTitle1.Text = "※福祉用具サービス計画書は、『一般社団法人　全国福祉用具専門相談員協会』"
                .lblTitle2.Text = "「ふくせん福祉用具サービス計画書」「ふくせんモニタリングシート」に準拠しています。"
                .chk個別援助計画書.Text = "サービス計画書"
            End If
        End With
    End Sub
    Private Sub chk個別援助計画書_CheckedChanged(sender As Object, e As EventArgs)
        With dlg印刷_福祉用具
            ' A hidden agreement box also means Screen2Field_同意欄文章 skips saving its text.
            .Lbl同意欄.Visible = .chk個別援助計画書.Checked
            .txt同意欄文章.Visible = .chk個別援助計画書.Checked
            .txt同意欄文章.Enabled = .chk個別援助計画書.Checked
        End With
    End Sub

    ''' <summary>
    ''' Does nothing; the reports are built and shown in DoPrint印刷後.
    ''' </summary>
    Protected Overrides Sub doPrint各計画書毎の印刷(arg印刷データ As List(Of List(Of c印刷_Cell)))

    End Sub

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり() As AbstractDlg印刷_計画書関連_作成リストあり
        Get
            Return dlg印刷_福祉用具
        End Get
    End Property

    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    Protected Overrides Function make作成状況リストcombodata(TargetData As cデータ_基本) As cComboData
        Dim cast_Target印刷データ = CType(TargetData, cデータ_サービス計画_提供サービス計画書_福祉用具)
        ' Example: plan number 3 displays as "03 " plus the era date, and its value is "3".
        Return New cComboData(cast_Target印刷データ.計画書番号.ToString("00") & " " & fc.d日付関係.和暦YMD(cast_Target印刷データ.作成日, False), cast_Target印刷データ.計画書番号.ToString)
    End Function

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "福祉用具個別援助計画書"
        End Get
    End Property

    Protected Overrides Sub Dlg印刷_btnOK_Click(sender As Object, e As EventArgs)
        With Me.dlg印刷_福祉用具
            ' Settings are written before the base handler continues the print.
            PropIni.PrintOption福祉用具個別援助計画_管理番号印刷 = .Rdo管理番号印刷_する.Checked
            PropIni.PrintOption福祉用具個別援助計画_自社情報印刷 = .Rdo自社情報印刷_する.Checked
        End With
        MyBase.Dlg印刷_btnOK_Click(sender, e)
    End Sub

    Protected Overrides Sub DoPrint印刷後()
        ' Assumes PrintTargetData is set and is a plan; otherwise the cast or the edition read
        ' fails.
        Dim target = CType(Me.PrintTargetData, cデータ_サービス計画_提供サービス計画書_福祉用具)
        If target.エディション = 1 Then
            Dim printpre As New FcReports.c印刷プレビューActiveReports_余白設定なし(FcReports.AR_en.印刷_方向.縦, "福祉用具サービス計画書", fcReport印刷.Get印刷設定(True, True), False)
            Dim rpts_A = New List(Of DataDynamics.ActiveReports.ActiveReport)

            With CType(Me.dlg印刷_福祉用具, Dlg印刷_サービス計画_提供サービス計画書_福祉用具)
                ' Line breaks are stripped before the text goes into the print options.
                Dim 同意文章 = .txt同意欄文章.Text.Replace(Environment.NewLine, "")
                Dim printop = New cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション(Me.Its個人情報印刷抑止_計画書_アセスメント等, .Rdo管理番号印刷_する.Checked, .Rdo自社情報印刷_する.Checked, 同意文章)
                Dim e = printop

                ' Reports are added in print order: basic info, usage plan, then monitoring; with
                ' neither box checked the preview gets an empty list.
                If CType(dlg印刷_福祉用具, Dlg印刷_サービス計画_提供サービス計画書_福祉用具).chk個別援助計画書.Checked Then
                    Dim rpt1 = New rptサービス計画_提供サービス計画書_福祉用具_基本情報_H26(target, e)
                    rpt1.PageSettings.Margins.Top = 0.25F
                    rpt1.PageSettings.Margins.Left = 0.73F
                    rpt1.PageSettings.Margins.Bottom = 0.0F
                    rpt1.PageSettings.Margins.Right = 0.23F
                    Dim rpt2 = New rptサービス計画_提供サービス計画書_福祉用具_利用計画_H26(target, e)
                    rpt2.PageSettings.Margins.Top = 0.0F
                    rpt2.PageSettings.Margins.Left = 0.42F
                    rpt2.PageSettings.Margins.Bottom = 0.28F
                    rpt2.PageSettings.Margins.Right = 0.34F
                    rpts_A.Add(rpt1)
                    rpts_A.Add(rpt2)

                End If
                If CType(dlg印刷_福祉用具, Dlg印刷_サービス計画_提供サービス計画書_福祉用具).chkモニタリングシート.Checked Then
                    Dim rpt3 = New rptサービス計画_提供サービス計画書_福祉用具_モニタリング_H26(target, e)
                    rpt3.PageSettings.Margins.Top = 0.4F
                    rpt3.PageSettings.Margins.Left = 0.4F
                    rpt3.PageSettings.Margins.Bottom = 0.0F
                    rpt3.PageSettings.Margins.Right = 0.33F
                    rpts_A.Add(rpt3)
                End If
                printpre.Show(rpts_A)
            End With

        Else
            ' Non-1 editions use the standard preview and the older reports without margin
            ' overrides.
            Dim printpre As New FcReports.c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.縦, "福祉用具個別援助計画書", fcReport印刷.Get印刷設定(True, True), False)
            Dim rpts_A = New List(Of DataDynamics.ActiveReports.ActiveReport)

            With CType(Me.dlg印刷_福祉用具, Dlg印刷_サービス計画_提供サービス計画書_福祉用具)
                Dim 同意文章 = .txt同意欄文章.Text.Replace(Environment.NewLine, "")
                Dim printop = New cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション(Me.Its個人情報印刷抑止_計画書_アセスメント等, .Rdo管理番号印刷_する.Checked, .Rdo自社情報印刷_する.Checked, 同意文章)
                Dim e = printop

                If CType(dlg印刷_福祉用具, Dlg印刷_サービス計画_提供サービス計画書_福祉用具).chk個別援助計画書.Checked Then
                    Dim rpt1 = New rptサービス計画_提供サービス計画書_福祉用具_基本情報(target, e)
                    Dim rpt2 = New rptサービス計画_提供サービス計画書_福祉用具_利用計画(target, e)
                    rpts_A.Add(rpt1)
                    rpts_A.Add(rpt2)

                End If
                If CType(dlg印刷_福祉用具, Dlg印刷_サービス計画_提供サービス計画書_福祉用具).chkモニタリングシート.Checked Then
                    Dim rpt3 = New rptサービス計画_提供サービス計画書_福祉用具_モニタリング(target, e)
                    rpts_A.Add(rpt3)
                End If
                printpre.Show(rpts_A)
            End With
        End If


    End Sub
    '---------------------------------------------------------------------------
    '   値渡し処理_印刷ダイアログ⇒各フィールド
    '---------------------------------------------------------------------------
    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        ' Base values are taken first, then the agreement text is saved.
        MyBase.InvokeDlg印刷Screen2Field()
        Screen2Field_同意欄文章()
    End Sub
    ''' <summary>
    ''' Edition 1 reads and writes the _26 value, all others the _24 value, matching the column name
    ''' returned by 利用者同意欄文章_フィールド名.
    ''' </summary>
    Private Property 初期値情報_利用者同意欄文章() As String
        Get
            If getEdition() = 1 Then
                Return mCashManager.m初期値情報.福祉用具計画書_利用者同意欄文章_26
            Else
                Return mCashManager.m初期値情報.福祉用具計画書_利用者同意欄文章_24
            End If
        End Get
        Set(value As String)
            If getEdition() = 1 Then
                mCashManager.m初期値情報.福祉用具計画書_利用者同意欄文章_26 = value
            Else
                mCashManager.m初期値情報.福祉用具計画書_利用者同意欄文章_24 = value
            End If
        End Set
    End Property
    Private ReadOnly Property 利用者同意欄文章_フィールド名() As String
        Get
            If getEdition() = 1 Then
                Return "福祉用具計画書_利用者同意欄文章_26"
            Else
                Return "福祉用具計画書_利用者同意欄文章_24"
            End If
        End Get
    End Property
    Private Sub Screen2Field_同意欄文章()
        With Me.dlg印刷_福祉用具
            ' Saves only visible, changed text, and updates both the table and the cache so the
            ' next dialog shows it.
            If Me.初期値情報_利用者同意欄文章 <> .txt同意欄文章.Text AndAlso .txt同意欄文章.Visible Then
                Save同意欄_交付欄_文章To初期値情報(Me.利用者同意欄文章_フィールド名, .txt同意欄文章.Text)
                Me.初期値情報_利用者同意欄文章 = .txt同意欄文章.Text
            End If
        End With
    End Sub

    Private Sub Save同意欄_交付欄_文章To初期値情報(ByVal Field As String, ByVal Text As String)

        Dim cAdo = fc.AdoObj_Upd
        ' Locates the initial-value row by its update key with quotes doubled, then writes only
        ' the one edition column.
        Call cAdo.GetRs_Update("M_初期値情報", String.Format("[更新キー] =  '{0}'", If(mCashManager.m初期値情報.更新キー, "").Replace("'", "''")))

        Call cAdo.SetString(Field, Text)
        cAdo.Update()

    End Sub

End Class

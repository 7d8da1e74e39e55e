Public MustInherit Class Abstract提供サービス計画書_印刷_訪問看護
    Inherits Abstract印刷_サービス計画_提供サービス計画書

    ''' <summary>
    ''' 2015.5.7追加
    ''' </summary>
    ''' <remarks>印刷対象の各計画書などは基本的に文字列から1件づつ引き渡されるが、訪問看護計画書の印刷時にこの
    ''' 文字列で新規に訪問看護基本情報リストを作成することが難しいため、Abstract提供サービス計画書_印刷_訪問看護作成時に情報を予め保持しておき、
    ''' 必要な情報を渡す</remarks>
    Protected ReadOnly Property Array基本情報データリスト() As cデータ_提供サービス計画書_基本情報_訪問看護()
        Get
            ' Returns the typed copy that the constructor built from the creation-status list, in
            ' the same order as that list.
            Return mArray基本情報データリスト
        End Get
    End Property

    ''' <summary>
    ''' Filled once in the constructor and never replaced afterwards.
    ''' </summary>
    Private mArray基本情報データリスト() As cデータ_提供サービス計画書_基本情報_訪問看護

    ''' <summary>
    ''' Each Is印刷対象 flag is written only by InvokeDlg印刷Screen2Field, and each one gates one block of
    ''' doPrint各計画書毎の印刷.
    ''' </summary>
    Protected Is印刷対象_利用者状況記録 As Boolean
    Protected Is印刷対象_訪問看護指示書 As Boolean
    Protected Is印刷対象_訪問看護計画書 As Boolean
    Protected Is印刷対象_訪問看護記録書Ⅰ As Boolean
    Protected Is印刷対象_訪問看護記録書Ⅱ As Boolean
    Protected Is印刷対象_訪問看護報告書 As Boolean
    Protected Is印刷対象_訪問看護情報提供書 As Boolean

    ''' <summary>
    ''' The 印刷オプション flags are passed into header and body printing as the header-off and
    ''' national-format-only switches.
    ''' </summary>
    Protected Is印刷オプション_ヘッダー印刷無し As Boolean
    Protected Is印刷オプション_国指定書式に無いデータ印刷無し As Boolean
    Protected Is印刷オプション_事業所控えを印刷する As Boolean

    ''' <summary>
    ''' The envelope-recipient flags choose which copies the plan and report variant chains produce.
    ''' </summary>
    Protected Is窓付き印刷_医師宛 As Boolean
    Protected Is窓付き印刷_ケアマネ宛 As Boolean
    Protected Is窓付き印刷_利用者宛 As Boolean

    Protected Array指示書データリスト() As cデータ_提供サービス計画書_訪問看護指示書
    Protected Array計画書データリスト() As cデータ_提供サービス計画書_訪問看護計画書
    Protected Array記録書Ⅰデータリスト() As cデータ_提供サービス計画書_訪問看護記録書Ⅰ
    Protected Array記録書Ⅱデータリスト() As cデータ_提供サービス計画書_訪問看護記録書Ⅱ
    Protected Array報告書データリスト() As cデータ_提供サービス計画書_訪問看護報告書
    Protected Array情報提供書データリスト() As cデータ_提供サービス計画書_訪問看護情報提供書

    ''' <summary>
    ''' The two origin flags are set in 印刷対象チェックボックスvisible and are only ever set to True. When
    ''' either is True, the instruction keys are collected even if instructions themselves are not
    ''' printed.
    ''' </summary>
    Private m一覧からの印刷 As Boolean
    Private m基本情報画面からの一括印刷 As Boolean

    ''' <summary>
    ''' Shared working objects that every doPrint helper overwrites or reloads before it uses them,
    ''' so their contents always belong to the form printed last.
    ''' </summary>
    Protected データ_基本情報_訪問看護用 As New cデータ_提供サービス計画書_基本情報_訪問看護
    Protected データ_指示書_訪問看護用 As New cデータ_提供サービス計画書_訪問看護指示書
    ''' <summary>
    ''' Taken from the printable width at the start of each print run and used as the layout width
    ''' by every helper.
    ''' </summary>
    Protected printWidth As Integer
    Protected RefTop As Integer = 0

    ''' <summary>
    ''' Each element of argArray作成状況リスト is converted to the nursing basic-info type as it is added,
    ''' so every element must be of that type. A Nothing array fails in the For Each loop.
    ''' </summary>
    Public Sub New(ByVal ParentFom As Form,
                         ByVal argFK_利用者 As String,
                         ByVal argArray作成状況リスト() As cデータ_基本,
                         ByVal argSelected作成状況リストIndex As Integer,
                         ByVal argTargetデータ As cデータ_基本,
                         ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, en.サービス種類.訪問看護)

        Dim ary As New List(Of cデータ_提供サービス計画書_基本情報_訪問看護)
        For Each itm As cデータ_基本 In argArray作成状況リスト
            ary.Add(itm)
        Next
        mArray基本情報データリスト = ary.ToArray

        ' This key is later used as the [FK_計画基準] filter when the instructions are queried.
        Me.mKeyOf関連データ = argKeyOf関連データ

    End Sub
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "訪問看護計画"
        End Get
    End Property

    Protected Overrides Sub Create印刷Dialog()
        ' The base class reaches this same instance through Dlg印刷_提供サービス計画, so the base and this
        ' class work on one dialog.
        Me.Dlg印刷_訪問看護 = New Dlg提供サービス計画書_印刷_訪問看護
    End Sub
    Protected Dlg印刷_訪問看護 As TelmeVik.Dlg提供サービス計画書_印刷_訪問看護
    Protected Overrides ReadOnly Property Dlg印刷_提供サービス計画() As AbstractDlg印刷_サービス計画_提供サービス計画書
        Get
            Return Me.Dlg印刷_訪問看護
        End Get

    End Property
    Protected Overrides Function Create印刷用_データ_基本情報インスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_訪問看護
    End Function

    Protected Overrides Sub Init印刷Dialog()
        MyBase.Init印刷Dialog()
        ' The handler is attached before 印刷対象チェックボックスvisible restores the saved checkbox states. A
        ' restored consent value that differs from the current one therefore fires the handler and
        ' syncs the proxy-signer option. A restored value equal to the current one fires nothing.
        AddHandler Dlg印刷_訪問看護.chk利用者の同意日署名捺印欄を設ける.CheckedChanged, AddressOf evChk利用者の同意欄Click
        Dlg印刷_訪問看護.gb対象帳票作成日.Text = "基本情報作成日を選択"
        Me.印刷対象チェックボックスvisible()
    End Sub

    ''' <summary>
    ''' Reads and writes the consent text kept in the cache manager's initial-value data. The field
    ''' name and the fallback text below go with it.
    ''' </summary>
    Protected Overrides Property 初期値情報_利用者同意欄文章() As String
        Get
            Return mCashManager.m初期値情報.訪問看護計画書_利用者同意欄文章
        End Get
        Set(ByVal value As String)
            mCashManager.m初期値情報.訪問看護計画書_利用者同意欄文章 = value
        End Set
    End Property
    Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名() As String
        Get

            Return "訪問看護計画書_利用者同意欄文章"

        End Get
    End Property
    Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列() As String
        Get

            Return "上記の訪問看護計画について説明を受け、同意しました。"

        End Get
    End Property


    ''' <summary>
    ''' Mirror of 印刷対象チェックボックスvisible. Whatever is saved to PropIni here is what the next dialog
    ''' opens with, so a new option must be added in both methods with the same PropIni member.
    ''' </summary>
    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()
        With Me.Dlg印刷_訪問看護
            ' The user-status flag only decides whether the base class's own per-plan printing
            ' runs first.
            Me.Is印刷対象_利用者状況記録 = .chk利用者状況.Checked

            Me.Is印刷対象_訪問看護指示書 = .chk指示書.Checked
            Me.Is印刷対象_訪問看護計画書 = .chk計画書.Checked
            Me.Is印刷対象_訪問看護記録書Ⅰ = .chk記録書Ⅰ.Checked
            Me.Is印刷対象_訪問看護記録書Ⅱ = .chk記録書Ⅱ.Checked
            Me.Is印刷対象_訪問看護報告書 = .chk報告書.Checked
            Me.Is印刷対象_訪問看護情報提供書 = .chk情報提供書.Checked

            Me.Is印刷オプション_ヘッダー印刷無し = .chkヘッダー印刷なし.Checked
            Me.Is印刷オプション_国指定書式に無いデータ印刷無し = .chk国指定書式印刷なし.Checked
            Me.Is印刷オプション_事業所控えを印刷する = .chk事業所控えを印刷する.Checked


            Me.Is窓付き印刷_医師宛 = .chk主治医宛.Checked
            Me.Is窓付き印刷_ケアマネ宛 = .chkケアマネ宛.Checked
            Me.Is窓付き印刷_利用者宛 = .chk利用者宛.Checked

            ' The PropIni member names do not match the dialog names one to one. For example,
            ' chk国指定書式印刷なし is stored in 訪問看護計画報告_国書式印刷.
            PropIni.訪問看護帳票_ヘッダーなし = .chkヘッダー印刷なし.Checked
            PropIni.訪問看護計画報告_国書式印刷 = .chk国指定書式印刷なし.Checked
            PropIni.訪問看護計画報告_事業所控え印刷 = .chk事業所控えを印刷する.Checked
            PropIni.訪問看護計画書_医師宛 = .chk主治医宛.Checked
            PropIni.訪問看護計画書_ケアマネ宛 = .chkケアマネ宛.Checked
            PropIni.訪問看護計画書_利用者宛 = .chk利用者宛.Checked
            PropIni.訪問看護計画報告_計画書に何月分かを印刷する = .chk計画書に何月分かを印刷する.Checked
            PropIni.訪問看護計画報告_利用者の同意日署名捺印欄を設ける = .chk利用者の同意日署名捺印欄を設ける.Checked
            PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない = .chk指示書の発行元医療機関は印刷しない.Checked
            PropIni.訪問看護計画報告_報告日 = .date報告日._My日付
            PropIni.訪問看護計画報告_窓付き封筒_主治医宛敬称 = .txt主治医_敬称.Text
            PropIni.訪問看護計画報告_利用者の同意日署名捺印欄を設ける = .chk利用者の同意日署名捺印欄を設ける.Checked
            PropIni.訪問看護計画報告_代筆者名続柄代筆理由を設ける = .chk代筆者名続柄代筆理由を設ける.Checked
            PropIni.訪問看護計画報告_代筆者の続柄 = .txt代筆者の続柄.Text
            PropIni.訪問看護計画報告_代筆理由 = .txt代筆理由.Text

        End With

    End Sub

    Protected ReadOnly Property Is一覧からの印刷() As Boolean
        Get
            Return m一覧からの印刷
        End Get
    End Property

    Protected ReadOnly Property Is基本情報画面からの印刷() As Boolean
        Get
            Return m基本情報画面からの一括印刷
        End Get
    End Property

    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり_サービス計画書系() As AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
        Get
            Return MyBase.Dlg印刷ダイアログ_作成リストあり_サービス計画書系

        End Get
    End Property
    Protected Overridable Property m画面SelectedKey() As String
    Protected Overridable Property _画面selectedKey() As String
        Get
            Return m画面SelectedKey

        End Get
        Set(ByVal value As String)
            m画面SelectedKey = value
        End Set
    End Property

    ''' <summary>
    ''' Restores every saved option onto the dialog and hides the 介護予防 checkbox's container. It then
    ''' sets the origin flags from PrintTargetData.
    ''' </summary>
    Protected Overridable Sub 印刷対象チェックボックスvisible()
        With Me.Dlg印刷_訪問看護
            .chkヘッダー印刷なし.Checked = PropIni.訪問看護帳票_ヘッダーなし
            .chk国指定書式印刷なし.Checked = PropIni.訪問看護計画報告_国書式印刷
            .chk事業所控えを印刷する.Checked = PropIni.訪問看護計画報告_事業所控え印刷
            .chk主治医宛.Checked = PropIni.訪問看護計画書_医師宛
            .chkケアマネ宛.Checked = PropIni.訪問看護計画書_ケアマネ宛
            .chk利用者宛.Checked = PropIni.訪問看護計画書_利用者宛
            .chk介護予防.Parent.Visible = False

            .chk計画書に何月分かを印刷する.Checked = PropIni.訪問看護計画報告_計画書に何月分かを印刷する
            .chk利用者の同意日署名捺印欄を設ける.Checked = PropIni.訪問看護計画報告_利用者の同意日署名捺印欄を設ける
            .chk指示書の発行元医療機関は印刷しない.Checked = PropIni.訪問看護計画報告_指示書の発行元医師情報は印刷しない
            .date報告日._My日付 = PropIni.訪問看護計画報告_報告日
            .txt主治医_敬称.Text = PropIni.訪問看護計画報告_窓付き封筒_主治医宛敬称
            .chk利用者の同意日署名捺印欄を設ける.Checked = PropIni.訪問看護計画報告_利用者の同意日署名捺印欄を設ける
            .chk代筆者名続柄代筆理由を設ける.Checked = PropIni.訪問看護計画報告_代筆者名続柄代筆理由を設ける
            .txt代筆者の続柄.Text = PropIni.訪問看護計画報告_代筆者の続柄
            .txt代筆理由.Text = PropIni.訪問看護計画報告_代筆理由
            ' When Run.PageNo equals 1, the proxy-signer relation and reason group box is hidden
            ' whatever was restored into it.
            If Run.PageNo = 1 Then
                .gb代筆者の続柄と代筆の理由.Visible = False
            End If
        End With
        ' With no target the print comes from a list. With a basic-info target it is a batch from
        ' the basic-info screen. Any other target type leaves both flags False.
        If Me.PrintTargetData Is Nothing Then
            m一覧からの印刷 = True
        ElseIf TypeOf PrintTargetData Is Abstractデータ_提供サービス計画書_基本情報v5 Then
            m基本情報画面からの一括印刷 = True
        End If

    End Sub
    ''' <summary>
    ''' Unchecking consent also disables and clears the proxy-signer option. Checking consent only
    ''' re-enables it and leaves it unchecked.
    ''' </summary>
    Private Sub evChk利用者の同意欄Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Dlg印刷_訪問看護.chk利用者の同意日署名捺印欄を設ける.Checked Then
            Dlg印刷_訪問看護.chk代筆者名続柄代筆理由を設ける.Enabled = True
        Else
            Dlg印刷_訪問看護.chk代筆者名続柄代筆理由を設ける.Enabled = False
            Dlg印刷_訪問看護.chk代筆者名続柄代筆理由を設ける.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Forms print in this fixed order: user status, instructions, plans, record I, record II,
    ''' reports, information letters. For each type, a target of that exact type prints alone.
    ''' Otherwise the user's rows are queried in number order and kept only if their FK_指示書基準 is in
    ''' m指示書キーList.
    ''' </summary>
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        Me.printWidth = m印刷処理.PrintableSize.Width
        ' Rebuilt on every print; a single instruction target keys the following forms to that instruction.
        m指示書キーList = New List(Of Integer)
        ' Example: an instruction target with PK_指示書基準 12 gives the key list {12}. Later plan and
        ' record queries for the user then keep only the rows whose FK_指示書基準 is 12.
        If TypeOf Me.PrintTargetData Is cデータ_提供サービス計画書_訪問看護指示書 Then m指示書キーList.Add(CType(Me.PrintTargetData, cデータ_提供サービス計画書_訪問看護指示書).PK_指示書基準)
        If Me.Is印刷対象_利用者状況記録 Then
            MyBase.doPrint各計画書毎の印刷(arg印刷データ)
        End If
        If Me.Is印刷対象_訪問看護指示書 Then

            Dim aryTarget As New List(Of cデータ_提供サービス計画書_訪問看護指示書)

            If TypeOf Me.PrintTargetData Is cデータ_提供サービス計画書_訪問看護指示書 Then
                aryTarget.Add(Me.PrintTargetData)

            Else


                ' Reset so the list holds exactly the instructions queried under the current plan
                ' key, in 指示書番号 order.
                m指示書キーList = New List(Of Integer)

                For Each itm As cデータ_提供サービス計画書_訪問看護指示書 In cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護指示書)(
                         "T_サービス計画_提供_訪問看護指示書", String.Format("[FK_計画基準]={0}", Me.mKeyOf関連データ), "[指示書番号] asc", "")
                    aryTarget.Add(itm)
                    m指示書キーList.Add(itm.PK_指示書基準)
                Next
            End If


            For Each itm As cデータ_提供サービス計画書_訪問看護指示書 In aryTarget
                doPrint指示書(itm, arg印刷データ)
            Next
        Else
            ' Collects the keys without printing, so that list-origin and batch prints can still
            ' scope the later forms. If neither flag is set and the target is not an instruction,
            ' the list stays empty. Every later query then yields nothing, and only a target of a
            ' matching type prints.
            If m基本情報画面からの一括印刷 OrElse m一覧からの印刷 Then
                m指示書キーList = New List(Of Integer)
                For Each itm As cデータ_提供サービス計画書_訪問看護指示書 In cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護指示書)(
                         "T_サービス計画_提供_訪問看護指示書", String.Format("[FK_計画基準]={0}", Me.mKeyOf関連データ), "[指示書番号] asc", "")
                    m指示書キーList.Add(itm.PK_指示書基準)
                Next
            End If

        End If
        If Me.Is印刷対象_訪問看護計画書 Then
            Dim aryTarget As New List(Of cデータ_提供サービス計画書_訪問看護計画書)
            If TypeOf Me.PrintTargetData Is cデータ_提供サービス計画書_訪問看護計画書 Then
                aryTarget.Add(Me.PrintTargetData)

            Else


                ' Plans, records, reports and information letters are queried by user rather than
                ' by plan key. The instruction-key filter is what narrows them to this plan.
                For Each itm As cデータ_提供サービス計画書_訪問看護計画書 In cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護計画書)(
                         "T_サービス計画_提供_訪問看護計画書", String.Format("[FK_利用者] = '{0}'", Me.mFK_利用者), "[計画書番号Renew] asc", "")
                    If m指示書キーList.Contains(itm.FK_指示書基準) Then
                        aryTarget.Add(itm)
                    End If
                Next

            End If

            For Each itm As cデータ_提供サービス計画書_訪問看護計画書 In aryTarget
                doPrint計画書(itm, arg印刷データ)
            Next
        End If
        If Me.Is印刷対象_訪問看護記録書Ⅰ Then


            Dim aryTarget As New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ)
            If TypeOf Me.PrintTargetData Is cデータ_提供サービス計画書_訪問看護記録書Ⅰ Then
                aryTarget.Add(Me.PrintTargetData)

            Else


                For Each itm As cデータ_提供サービス計画書_訪問看護記録書Ⅰ In cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ)(
                         "T_サービス計画_提供_訪問看護記録書Ⅰ", String.Format("[FK_利用者] = '{0}'", Me.mFK_利用者), "[記録書Ⅰ番号] asc", "")

                    If m指示書キーList.Contains(itm.FK_指示書基準) Then
                        aryTarget.Add(itm)
                    End If
                Next
            End If

            For Each itm As cデータ_提供サービス計画書_訪問看護記録書Ⅰ In aryTarget
                doPrint記録書Ⅰ(itm, arg印刷データ)
            Next

        End If
        If Me.Is印刷対象_訪問看護記録書Ⅱ Then

            Dim aryTarget As New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅱ)
            If TypeOf Me.PrintTargetData Is cデータ_提供サービス計画書_訪問看護記録書Ⅱ Then
                aryTarget.Add(Me.PrintTargetData)

            Else


                For Each itm As cデータ_提供サービス計画書_訪問看護記録書Ⅱ In cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護記録書Ⅱ)(
                         "T_サービス計画_提供_訪問看護記録書Ⅱ", String.Format("[FK_利用者] = '{0}'", Me.mFK_利用者), "[記録書Ⅱ番号] asc", "")
                    If m指示書キーList.Contains(itm.FK_指示書基準) Then
                        aryTarget.Add(itm)
                    End If
                Next

            End If

            For Each itm As cデータ_提供サービス計画書_訪問看護記録書Ⅱ In aryTarget
                doPrint記録書Ⅱ(itm, arg印刷データ)
            Next

        End If
        If Me.Is印刷対象_訪問看護報告書 Then


            Dim aryTarget As New List(Of cデータ_提供サービス計画書_訪問看護報告書)
            If TypeOf Me.PrintTargetData Is cデータ_提供サービス計画書_訪問看護報告書 Then
                aryTarget.Add(Me.PrintTargetData)

            Else


                For Each itm As cデータ_提供サービス計画書_訪問看護報告書 In cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護報告書)(
                         "T_サービス計画_提供_訪問看護報告書", String.Format("[FK_利用者] = '{0}'", Me.mFK_利用者), "[報告書番号] asc", "")
                    If m指示書キーList.Contains(itm.FK_指示書基準) Then
                        aryTarget.Add(itm)
                    End If

                Next

            End If

            For Each itm As cデータ_提供サービス計画書_訪問看護報告書 In aryTarget
                doPrint報告書(itm, arg印刷データ)
            Next

        End If
        If Me.Is印刷対象_訪問看護情報提供書 Then
            Dim ary As New List(Of cデータ_提供サービス計画書_訪問看護情報提供書)
            If TypeOf Me.PrintTargetData Is cデータ_提供サービス計画書_訪問看護情報提供書 Then
                ary.Add(Me.PrintTargetData)

            Else


                For Each itm As cデータ_提供サービス計画書_訪問看護情報提供書 In cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護情報提供書)(
                         "T_サービス計画_提供_訪問看護情報提供書", String.Format("[FK_利用者] = '{0}'", Me.mFK_利用者), "[情報提供書番号] asc", "")
                    If m指示書キーList.Contains(itm.FK_指示書基準) Then
                        ary.Add(itm)
                    End If

                Next

            End If

            For Each itm As cデータ_提供サービス計画書_訪問看護情報提供書 In ary
                doPrint情報提供書(itm, arg印刷データ)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Holds PK_指示書基準 values. Only forms whose FK_指示書基準 appears here are printed from the per-user
    ''' queries.
    ''' </summary>
    Private m指示書キーList As List(Of Integer)
    ''' <summary>
    ''' The basic info is loaded through the instruction's FK_計画基準, and the user's name is then
    ''' overwritten from the cache manager before the header is drawn.
    ''' </summary>
    Private Sub doPrint指示書(ByVal target As cデータ_提供サービス計画書_訪問看護指示書, ByRef arg印刷データ As List(Of List(Of c印刷_Cell)))
        Me.データ_指示書_訪問看護用 = target
        Me.データ_基本情報_訪問看護用.LoadData("", String.Format("[PK_計画基準] = {0}", CStr(Me.データ_指示書_訪問看護用.FK_計画基準)), "")
        Me.データ_基本情報_訪問看護用.利用者_氏名 = mCashManager.Get利用者情報(Me.データ_基本情報_訪問看護用.FK_利用者).simei

        Dim 帳票区分 As cデータ_提供サービス計画書_基本.en訪問看護帳票
        ' A division that matches none of the three cases leaves 帳票区分 at the enum's default value.
        Select Case Me.データ_指示書_訪問看護用._m指示書区分
            Case My訪問看護指示期間.en訪問看護指示書区分.通常指示書
                帳票区分 = cデータ_提供サービス計画書_基本.en訪問看護帳票.指示書_通常
            Case My訪問看護指示期間.en訪問看護指示書区分.特別指示書
                帳票区分 = cデータ_提供サービス計画書_基本.en訪問看護帳票.指示書_特別
            Case My訪問看護指示期間.en訪問看護指示書区分.精神指示書
                帳票区分 = cデータ_提供サービス計画書_基本.en訪問看護帳票.指示書_精神

        End Select

        Dim pdList As New List(Of c印刷_Cell)

        '指示者情報と利用者情報の出力
        '厚労省指定の帳票ごとのヘッダー印刷設定
        データ_基本情報_訪問看護用.PrintKeikakusyoHeader(Me.printWidth, 帳票区分, pdList, _
                                                Me.RefTop, 0, False, Me.Is印刷オプション_ヘッダー印刷無し, False, 0)
        '指示書の内容を印刷する。
        Me.データ_指示書_訪問看護用.PrintShizisyo(Me.データ_基本情報_訪問看護用, Me.printWidth, pdList, Me.RefTop, 0, Me.Is印刷オプション_ヘッダー印刷無し)
        ' A page that came out empty is not added to arg印刷データ.
        If 0 = pdList.Count Then
            m印刷処理.PrintDataListOfList.Remove(pdList)
        Else
            arg印刷データ.Add(pdList)
        End If

    End Sub


    ''' <summary>
    ''' Loads the instruction from the plan's FK_指示書基準 first, then loads the basic info through that
    ''' instruction, so the header matches the plan's own instruction. This is the order for every
    ''' helper below.
    ''' </summary>
    Private Sub doPrint計画書(ByVal target As cデータ_提供サービス計画書_訪問看護計画書, ByRef arg印刷データ As List(Of List(Of c印刷_Cell)))
        Me.データ_指示書_訪問看護用.LoadData("", String.Format("[PK_指示書基準] = {0}", CStr(target.FK_指示書基準)), "")
        Me.データ_基本情報_訪問看護用.LoadData("", String.Format("[PK_計画基準] = {0}", CStr(Me.データ_指示書_訪問看護用.FK_計画基準)), "")
        Me.データ_基本情報_訪問看護用.利用者_氏名 = mCashManager.Get利用者情報(Me.データ_基本情報_訪問看護用.FK_利用者).simei


        Dim 帳票種類 As cデータ_提供サービス計画書_基本.en訪問看護帳票 = cデータ_提供サービス計画書_基本.en訪問看護帳票.計画書_通常
        If target.Is精神計画書 Then
            帳票種類 = cデータ_提供サービス計画書_基本.en訪問看護帳票.計画書_精神
        End If

        ' doPrintOne returns True when its page came out empty. Each later step runs only while
        ' the flag is False. The first empty copy therefore stops all the copies after it. Pages
        ' from this chain go straight to m印刷処理.PrintDataListOfList, not to arg印刷データ.
        Dim flg印刷対象あり As Boolean = False


        ' Example: with 医師宛 off and both 事業所控え and ケアマネ宛 on, three non-empty copies print: office,
        ' office again, then care manager.
        If Me.Is窓付き印刷_医師宛 = False Then
            flg印刷対象あり = Me.doPrintOne_計画書(target, m印刷処理.PrintDataListOfList, en_Brivaria.訪問看護計画書_印刷種別.事業所, Me.printWidth, Me.RefTop, 帳票種類)
        End If
        If flg印刷対象あり = False AndAlso Me.Dlg印刷_訪問看護.chk事業所控えを印刷する.Checked Then
            flg印刷対象あり = Me.doPrintOne_計画書(target, m印刷処理.PrintDataListOfList, en_Brivaria.訪問看護計画書_印刷種別.事業所, Me.printWidth, Me.RefTop, 帳票種類)
        End If
        If flg印刷対象あり = False AndAlso Me.Is窓付き印刷_医師宛 Then
            flg印刷対象あり = Me.doPrintOne_計画書(target, m印刷処理.PrintDataListOfList, en_Brivaria.訪問看護計画書_印刷種別.医師, Me.printWidth, Me.RefTop, 帳票種類)
        End If
        If flg印刷対象あり = False AndAlso Me.Is窓付き印刷_ケアマネ宛 Then
            flg印刷対象あり = Me.doPrintOne_計画書(target, m印刷処理.PrintDataListOfList, en_Brivaria.訪問看護計画書_印刷種別.ケアマネ, Me.printWidth, Me.RefTop, 帳票種類)
        End If
        If flg印刷対象あり = False AndAlso Me.Is窓付き印刷_利用者宛 Then
            flg印刷対象あり = Me.doPrintOne_計画書(target, m印刷処理.PrintDataListOfList, en_Brivaria.訪問看護計画書_印刷種別.利用者, Me.printWidth, Me.RefTop, 帳票種類)
        End If


    End Sub
    ''' <summary>
    ''' The header receives the plan's 対象年月_計画書, while the other forms pass 0 there. The body also
    ''' receives the plan's instruction number and the loaded instruction.
    ''' </summary>
    Private Function doPrintOne_計画書(ByVal target As cデータ_提供サービス計画書_訪問看護計画書,
                              ByRef arg印刷データ As List(Of List(Of c印刷_Cell)),
                              ByRef 印刷タイプ As en_Brivaria.訪問看護計画書_印刷種別,
                              ByVal argPrintWidth As Integer,
                              ByVal argRefTop As Integer,
                              ByVal 種類 As cデータ_提供サービス計画書_基本.en訪問看護帳票) As Boolean
        Dim pdList As List(Of c印刷_Cell)

        pdList = New List(Of c印刷_Cell)
        Me.データ_基本情報_訪問看護用.PrintKeikakusyoHeader(argPrintWidth, 種類, pdList, _
                                                argRefTop, 印刷タイプ, Me.Is印刷オプション_国指定書式に無いデータ印刷無し, _
                                                    Me.Is印刷オプション_ヘッダー印刷無し, False, target.対象年月_計画書)


        target.PrintKeikakusyo(Me.データ_基本情報_訪問看護用, argPrintWidth, pdList, _
                               argRefTop, 印刷タイプ, Me.データ_指示書_訪問看護用.指示書番号,
                               Me.Is印刷オプション_ヘッダー印刷無し, Me.Is印刷オプション_国指定書式に無いデータ印刷無し, _
                               Me.データ_指示書_訪問看護用)
        '空だった場合のケア
        If 0 = pdList.Count Then
            m印刷処理.PrintDataListOfList.Remove(pdList)
            Return True
        Else
            arg印刷データ.Add(pdList)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Produces two pages per record: the face sheet and the first-visit record, each with its own
    ''' header type. The face-sheet page is added to m印刷処理.PrintDataListOfList, and the second page
    ''' to arg印刷データ. Neither page is checked for emptiness.
    ''' </summary>
    Private Sub doPrint記録書Ⅰ(ByVal target As cデータ_提供サービス計画書_訪問看護記録書Ⅰ, ByRef arg印刷データ As List(Of List(Of c印刷_Cell)))
        Dim pdList As New List(Of c印刷_Cell)
        Me.データ_指示書_訪問看護用.LoadData("", String.Format("[PK_指示書基準] = {0}", CStr(target.FK_指示書基準)), "")
        Me.データ_基本情報_訪問看護用.LoadData("", String.Format("[PK_計画基準] = {0}", CStr(Me.データ_指示書_訪問看護用.FK_計画基準)), "")
        Me.データ_基本情報_訪問看護用.利用者_氏名 = mCashManager.Get利用者情報(Me.データ_基本情報_訪問看護用.FK_利用者).simei

        'フェースシート
        Dim 帳票種類 As cデータ_提供サービス計画書_基本.en訪問看護帳票 = cデータ_提供サービス計画書_基本.en訪問看護帳票.記録書Ⅰ_フェイスシート

        Me.データ_基本情報_訪問看護用.PrintKeikakusyoHeader(Me.printWidth, 帳票種類, pdList, _
                                                Me.RefTop, 0, Me.Is印刷オプション_国指定書式に無いデータ印刷無し, Me.Is印刷オプション_ヘッダー印刷無し, False, 0)

        target.s_Print_記録書Ⅰ_フェイスシート(データ_基本情報_訪問看護用, Me.printWidth, pdList, Me.RefTop, 0, Me.データ_指示書_訪問看護用.指示書番号, Me.Is印刷オプション_ヘッダー印刷無し, Me.データ_指示書_訪問看護用)
        m印刷処理.PrintDataListOfList.Add(pdList)

        pdList = New List(Of c印刷_Cell)
        帳票種類 = cデータ_提供サービス計画書_基本.en訪問看護帳票.記録書Ⅰ_初回訪問看護記録
        Me.データ_基本情報_訪問看護用.PrintKeikakusyoHeader(Me.printWidth, 帳票種類, pdList, _
                                                Me.RefTop, 0, Me.Is印刷オプション_国指定書式に無いデータ印刷無し, Me.Is印刷オプション_ヘッダー印刷無し, False, 0)

        target.s_Print_記録書Ⅰ_初回訪問看護記録(データ_基本情報_訪問看護用, Me.printWidth, pdList, Me.RefTop, 0, Me.データ_指示書_訪問看護用.指示書番号, Me.Is印刷オプション_ヘッダー印刷無し)
        arg印刷データ.Add(pdList)
    End Sub
    ''' <summary>
    ''' A single page with the record II header. It is appended even when it is empty.
    ''' </summary>
    Private Sub doPrint記録書Ⅱ(ByVal target As cデータ_提供サービス計画書_訪問看護記録書Ⅱ, ByRef arg印刷データ As List(Of List(Of c印刷_Cell)))
        Dim pdList As New List(Of c印刷_Cell)
        Me.データ_指示書_訪問看護用.LoadData("", String.Format("[PK_指示書基準] = {0}", CStr(target.FK_指示書基準)), "")
        Me.データ_基本情報_訪問看護用.LoadData("", String.Format("[PK_計画基準] = {0}", CStr(Me.データ_指示書_訪問看護用.FK_計画基準)), "")
        Me.データ_基本情報_訪問看護用.利用者_氏名 = mCashManager.Get利用者情報(Me.データ_基本情報_訪問看護用.FK_利用者).simei

        Dim 帳票種類 As cデータ_提供サービス計画書_基本.en訪問看護帳票 = cデータ_提供サービス計画書_基本.en訪問看護帳票.記録書Ⅱ

        Me.データ_基本情報_訪問看護用.PrintKeikakusyoHeader(Me.printWidth, 帳票種類, pdList, _
                                                Me.RefTop, 0, Me.Is印刷オプション_国指定書式に無いデータ印刷無し, Me.Is印刷オプション_ヘッダー印刷無し, False, 0)

        target.Print記録書Ⅱ(Me.データ_基本情報_訪問看護用, Me.printWidth, pdList, Me.RefTop, 0, Me.データ_指示書_訪問看護用.指示書番号, Me.Is印刷オプション_ヘッダー印刷無し)
        arg印刷データ.Add(pdList)
    End Sub
    Private Sub doPrint報告書(ByVal target As cデータ_提供サービス計画書_訪問看護報告書, ByRef arg印刷データ As List(Of List(Of c印刷_Cell)))

        Me.データ_指示書_訪問看護用.LoadData("", String.Format("[PK_指示書基準] = {0}", CStr(target.FK_指示書基準)), "")
        Me.データ_基本情報_訪問看護用.LoadData("", String.Format("[PK_計画基準] = {0}", CStr(Me.データ_指示書_訪問看護用.FK_計画基準)), "")
        Me.データ_基本情報_訪問看護用.利用者_氏名 = mCashManager.Get利用者情報(Me.データ_基本情報_訪問看護用.FK_利用者).simei

        Dim 帳票種類 As cデータ_提供サービス計画書_基本.en訪問看護帳票
        ' A 区分 other than 介護, 医療 or 精神 leaves 帳票種類 at the enum's default value.
        If target.en区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.介護 Then
            帳票種類 = cデータ_提供サービス計画書_基本.en訪問看護帳票.報告書_介護
        ElseIf target.en区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.医療 Then
            帳票種類 = cデータ_提供サービス計画書_基本.en訪問看護帳票.報告書_医療
        ElseIf target.en区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神 Then
            帳票種類 = cデータ_提供サービス計画書_基本.en訪問看護帳票.報告書_精神
        End If

        ' Same variant chain and stopping rule as for plans, but these pages go to arg印刷データ.
        Dim flg印刷対象あり As Boolean = False

        If Me.Is窓付き印刷_医師宛 = False Then
            flg印刷対象あり = Me.doPrintOne_報告書(target, arg印刷データ, en_Brivaria.訪問看護計画書_印刷種別.事業所, Me.printWidth, Me.RefTop, 帳票種類)
        End If
        If flg印刷対象あり = False AndAlso Me.Dlg印刷_訪問看護.chk事業所控えを印刷する.Checked Then
            flg印刷対象あり = Me.doPrintOne_報告書(target, arg印刷データ, en_Brivaria.訪問看護計画書_印刷種別.事業所, Me.printWidth, Me.RefTop, 帳票種類)
        End If
        If flg印刷対象あり = False AndAlso Me.Is窓付き印刷_医師宛 Then
            flg印刷対象あり = Me.doPrintOne_報告書(target, arg印刷データ, en_Brivaria.訪問看護計画書_印刷種別.医師, Me.printWidth, Me.RefTop, 帳票種類)
        End If
        If flg印刷対象あり = False AndAlso Me.Is窓付き印刷_ケアマネ宛 Then
            flg印刷対象あり = Me.doPrintOne_報告書(target, arg印刷データ, en_Brivaria.訪問看護計画書_印刷種別.ケアマネ, Me.printWidth, Me.RefTop, 帳票種類)
        End If
        If flg印刷対象あり = False AndAlso Me.Is窓付き印刷_利用者宛 Then
            flg印刷対象あり = Me.doPrintOne_報告書(target, arg印刷データ, en_Brivaria.訪問看護計画書_印刷種別.利用者, Me.printWidth, Me.RefTop, 帳票種類)
        End If

    End Sub
    ''' <summary>
    ''' 単独印刷実行メソッド
    ''' </summary>
    ''' <param name="target"></param>
    ''' <param name="arg印刷データ"></param>
    ''' <param name="印刷タイプ"></param>
    ''' <param name="argPrintWidth"></param>
    ''' <param name="argRefTop"></param>
    ''' <param name="種類"></param>
    ''' <returns>未印刷の場合Trueが返る</returns>
    ''' <remarks></remarks>
    Private Function doPrintOne_報告書(ByVal target As cデータ_提供サービス計画書_訪問看護報告書,
                                       ByRef arg印刷データ As List(Of List(Of c印刷_Cell)),
                                       ByVal 印刷タイプ As en_Brivaria.訪問看護計画書_印刷種別,
                                       ByVal argPrintWidth As Integer,
                                       ByVal argRefTop As Integer,
                                       ByVal 種類 As cデータ_提供サービス計画書_基本.en訪問看護帳票) As Boolean
        ' The header passes 0 for the target month. Otherwise the steps match doPrintOne_計画書.
        Dim pdList As New List(Of c印刷_Cell)
        Me.データ_基本情報_訪問看護用.PrintKeikakusyoHeader(argPrintWidth, 種類, pdList, _
                                            argRefTop, 印刷タイプ, Me.Is印刷オプション_国指定書式に無いデータ印刷無し, Me.Is印刷オプション_ヘッダー印刷無し, False, 0)
        target.Print訪問看護報告書(Me.データ_基本情報_訪問看護用, argPrintWidth, pdList, argRefTop, 印刷タイプ, Me.データ_指示書_訪問看護用.指示書番号, Me.Is印刷オプション_ヘッダー印刷無し, Me.Is印刷オプション_国指定書式に無いデータ印刷無し, Me.データ_指示書_訪問看護用)
        If 0 = pdList.Count Then
            m印刷処理.PrintDataListOfList.Remove(pdList)
            Return True
        Else
            arg印刷データ.Add(pdList)
            Return False
        End If

    End Function
    ''' <summary>
    ''' The header-off switch is read straight from the dialog checkbox rather than from
    ''' Is印刷オプション_ヘッダー印刷無し. The page is appended even when it is empty.
    ''' </summary>
    Private Sub doPrint情報提供書(ByVal target As cデータ_提供サービス計画書_訪問看護情報提供書, ByRef arg印刷データ As List(Of List(Of c印刷_Cell)))
        Me.データ_指示書_訪問看護用.LoadData("", String.Format("[PK_指示書基準] = {0}", CStr(target.FK_指示書基準)), "")
        Me.データ_基本情報_訪問看護用.LoadData("", String.Format("[PK_計画基準] = {0}", CStr(Me.データ_指示書_訪問看護用.FK_計画基準)), "")
        Me.データ_基本情報_訪問看護用.利用者_氏名 = mCashManager.Get利用者情報(Me.データ_基本情報_訪問看護用.FK_利用者).simei

        Dim pdList As New List(Of c印刷_Cell)
        Dim 帳票種類 As cデータ_提供サービス計画書_基本.en訪問看護帳票
        ' Only 市町村宛 and 保健所宛 are mapped. Any other division leaves 帳票種類 at the enum's default
        ' value.
        Select Case target.m情報提供書区分
            Case cデータ_提供サービス計画書_訪問看護情報提供書.en訪問看護情報提供書区分.市町村宛
                帳票種類 = cデータ_提供サービス計画書_基本.en訪問看護帳票.情報提供書_市町村
            Case cデータ_提供サービス計画書_訪問看護情報提供書.en訪問看護情報提供書区分.保健所宛
                帳票種類 = cデータ_提供サービス計画書_基本.en訪問看護帳票.情報提供書_保健所

        End Select

        Me.データ_基本情報_訪問看護用.PrintKeikakusyoHeader(Me.printWidth, 帳票種類, pdList, _
                                            Me.RefTop, 0, False, Me.Dlg印刷_訪問看護.chkヘッダー印刷なし.Checked, False, 0)


        target.PrintJohoteikyosho(Me.データ_基本情報_訪問看護用, Me.printWidth, pdList, Me.RefTop, 0, Me.データ_指示書_訪問看護用.指示書番号, Dlg印刷_訪問看護.chkヘッダー印刷なし.Checked, Me.データ_指示書_訪問看護用)

        arg印刷データ.Add(pdList)

    End Sub

    ''' <summary>
    ''' Picks a line width and a font reduction from the byte length of the joined address. The font
    ''' size is ByRef, so the caller's value is lowered in place.
    ''' </summary>
    Public Shared Function f_Make窓付き封筒用_住所(ByVal i都道府県 As String,
                                  ByVal i市区町村 As String,
                                  ByVal i住所 As String, ByRef oフォントサイズ As Integer) As String()
        Dim strOut As String()
        Dim flen As Integer
        Dim strinput As String = i都道府県 & i市区町村 & i住所

        strOut = Nothing
        flen = fc.s文字関係.ByteLengthFromString(strinput)
        ' Up to 76 bytes: width 19, font unchanged. Up to 100: width 25, font minus 3. Up to 148:
        ' width 37, font minus 6. Example: a 90-byte address takes the second branch, and a size
        ' of 12 becomes 9.
        If 76 >= flen Then

            strOut = fc.s文字関係.MakeSentence(strinput, 19, vbCrLf, False, False)
        ElseIf 100 >= flen Then
            oフォントサイズ = oフォントサイズ - 3
            strOut = fc.s文字関係.MakeSentence(strinput, 25, vbCrLf, False, False)
        ElseIf 148 >= flen Then
            oフォントサイズ = oフォントサイズ - 6
            strOut = fc.s文字関係.MakeSentence(strinput, 37, vbCrLf, False, False)
        Else
            oフォントサイズ = oフォントサイズ - 7
            ' Past 148 bytes the width argument is the byte length divided by 6, rounded down, and
            ' the font drops by 7. Example: 160 bytes gives a width of 26.
            strOut = fc.s文字関係.MakeSentence(strinput, CInt(Fix(fc.s文字関係.ByteLengthFromString(strinput) / 2 / 3)), vbCrLf, False, False)
            ' If more than four lines come back, the fifth is joined onto the fourth and the array
            ' is cut to four entries. Lines after the fifth are dropped.
            If 4 < strOut.Length Then
                strOut(3) = strOut(3) & strOut(4)
                ReDim Preserve strOut(3)

            End If
        End If
        Return strOut

    End Function
    Public Shared Function s_Setヘッダー_主治医Cell(ByVal pdList As List(Of c印刷_Cell), ByVal i元となる印刷Cell As c印刷_Cell, ByVal i主治医名 As String) As c印刷_Cell
        ' Full-width spaces become half-width. The name then goes through the secret-string
        ' conversion governed by the personal-information suppression option, and the honorific is
        ' appended before the single-line cell is built from the template cell.
        i主治医名 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Replace(i主治医名, "　", " "), 0)
        i主治医名 = m印刷処理.append敬称_様など(i主治医名, "", True)

        Return c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, i元となる印刷Cell, i主治医名, 0, 4, 0, 0, 0)


    End Function


    Public Shared Sub s_Print右上のヘッダー情報_作成者(ByVal iCell_作成者名プレフィックス As c印刷_Cell, ByVal pdList As List(Of c印刷_Cell), ByVal i氏名 As String)
        ' Places the name on one fixed line next to the prefix cell, passing 120 added to the
        ' prefix cell's left and 390 as the last two arguments.
        c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, iCell_作成者名プレフィックス, i氏名, 0, 0, 0, iCell_作成者名プレフィックス.left + 120, 390)

    End Sub

End Class

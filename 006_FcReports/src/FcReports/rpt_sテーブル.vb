' Builds a table-style ActiveReports report at run time from a layout and a DataTable. An optional
' title label and a header row of text boxes go in GroupHeader, and a row of text boxes bound by
' DataField to the table's columns goes in Detail. 帳票構成 places controls left to right through 行の作成
' and テキスト生成, widens PrintWidth to fit, then sets the table as DataSource. While printing, the
' Detail Format handler sets page breaks from an optional PageBreak column, and BeforePrint
' stretches a row's text boxes and shapes to its tallest text box when automatic row height is on.
' Overridable hooks let subclasses change control creation and add work around the height
' adjustment.
Namespace FcReports
Partial Public Class rpt_sテーブル

#Region "メンバー"
    ''' <summary>
    ''' Filled by 行の作成 with the header controls, which 帳票構成 then adds to GroupHeader.
    ''' </summary>
    Protected コントロールリスト_Head As New List(Of DataDynamics.ActiveReports.ARControl)
    Protected コントロールリスト_Detail As New List(Of DataDynamics.ActiveReports.ARControl)

    ''' <summary>
    ''' Set by 帳票構成; the print-time handlers read its detail height and auto-height flag.
    ''' </summary>
    Protected mレイアウト As c印刷関連.テーブル_レイアウト
    Protected mデータ As DataTable
    Protected mShapeLineWeight As Single = 0

    ''' <summary>
    ''' Counts Detail BeforePrint calls; mDetail_FormatCount counts Format calls and doubles as the
    ''' index of the data row being formatted.
    ''' </summary>
    Protected mDetailCount As Int32 = 0
    Protected mDetail_FormatCount As Int32 = 0
#End Region

#Region "プロパティ"
    Public ReadOnly Property データ() As DataTable
        Get
            Return mデータ
        End Get
    End Property
#End Region

#Region "Parent_Reportのplateを使うReport"
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub
    ''' <summary>
    ''' Builds the whole layout at construction, so the report is ready to run with the given table
    ''' as its data source.
    ''' </summary>
    Public Sub New(ByVal データ As System.Data.DataTable, _
                   ByVal レイアウト As c印刷関連.テーブル_レイアウト)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        帳票構成(データ, レイアウト)
    End Sub
    Public Overridable Sub 帳票構成(ByVal データ As System.Data.DataTable, _
                   ByVal レイアウト As c印刷関連.テーブル_レイアウト)

        ' The header starts 0.005 below the top. For example, a title of height 0.3 and a header
        ' row of height 0.25 put the header row at 0.305 and make GroupHeader 0.555 high.
        Dim StartPointW As Single
        Dim StartPointH As Single
        StartPointW = 0.0#
        StartPointH = 0.005

        '全印刷共通
        '***ヘッダー***start
        GroupHeader.Height = StartPointH

        'タイトル
        If レイアウト.行高さ_タイトル > 0 Then
            GroupHeader.Controls.Add(ラベル作成(レイアウト.タイトル, レイアウト.行高さ_タイトル, StartPointW, StartPointH))
            StartPointH += レイアウト.行高さ_タイトル   'ラベル作成の戻り値の高さ
            GroupHeader.Height = StartPointH
        End If


        'HEADER
        Dim RetSizeF As SizeF
        If レイアウト.列情報_Head.Count > 0 Then
            RetSizeF = 行の作成(レイアウト.列情報_Head, レイアウト.行高さ_Head, StartPointH, _
            コントロールリスト_Head)
            ' PrintWidth only grows here, so the wider of the header and detail rows sets the
            ' report width.
            If Me.PrintWidth < RetSizeF.Width Then
                PrintWidth = RetSizeF.Width
            End If
            ' The returned height already includes the row's top offset, so it is the full section
            ' height.
            GroupHeader.Height = RetSizeF.Height

            For Each cnt As DataDynamics.ActiveReports.ARControl In コントロールリスト_Head
                GroupHeader.Controls.Add(cnt)
            Next
        End If

        'DETAIL
        If レイアウト.列情報_Detail.Count > 0 Then
            ' Detail rows start at the section top and are data-bound, so each column's 値 must
            ' name a field of the DataTable; 行高さ_Auto lets the text boxes grow.
            RetSizeF = 行の作成(レイアウト.列情報_Detail, レイアウト.行高さ_Detail, 0, _
                            コントロールリスト_Detail, レイアウト.行高さ_Auto, True)
            If Me.PrintWidth < RetSizeF.Width Then
                PrintWidth = RetSizeF.Width
            End If
            For Each cnt As DataDynamics.ActiveReports.ARControl In コントロールリスト_Detail
                Detail.Controls.Add(cnt)
            Next
        End If

        mレイアウト = レイアウト
        mデータ = データ

        ' The DataTable is bound last, after all controls exist.
        Me.DataSource = mデータ

        Detail.CanGrow = True
    End Sub

    ''' <summary>
    ''' By default the group header is kept with its first detail, kept on one page and not
    ''' repeated.
    ''' </summary>
    Public Sub Group設定(Optional ByVal GH_GroupKeepTogether As DataDynamics.ActiveReports.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail, _
                         Optional ByVal GH_KeepTogether As Boolean = True, _
                         Optional ByVal GH_RepeatStyle As DataDynamics.ActiveReports.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.None)

        Me.GroupHeader.GroupKeepTogether = GH_GroupKeepTogether
        Me.GroupHeader.KeepTogether = GH_KeepTogether
        Me.GroupHeader.RepeatStyle = GH_RepeatStyle
    End Sub

    ''' <summary>
    ''' Values go to columns by position, first value to column 0, and columns past the array keep
    ''' their defaults; mデータ must already have been set by 帳票構成.
    ''' </summary>
    Public Sub _AddRowデータ(ByVal ParamArray 文字列_配列 As String())
        Dim r As DataRow
        r = mデータ.NewRow
        For i = 0 To 文字列_配列.Length - 1
            r(i) = 文字列_配列(i)
        Next
        mデータ.Rows.Add(r)
    End Sub

    ''' <summary>
    ''' The row only takes the table's schema; the caller must add it to データ.Rows itself.
    ''' </summary>
    Public Function _GetNewRowデータ() As DataRow
        Return mデータ.NewRow
    End Function
#End Region

#Region "行の作成"
    Public Overridable Function 行の作成( _
        ByVal 行レイアウト As List(Of c印刷関連.テーブル_レイアウト.列情報), _
        ByVal 行の高さ As Single, _
        ByVal 印字開始位置_上 As Single, _
        ByVal コントロールリスト As List(Of DataDynamics.ActiveReports.ARControl), _
        Optional ByVal 高さ自動調整 As Boolean = False, _
        Optional ByVal データの紐付け As Boolean = False _
        ) As SizeF
        ' Each row begins 0.005 from the left and adds 0.005 on the right. For example, widths 1.0
        ' and 2.0 place controls at 0.005 and 1.005 and return a width of 3.01, with a height of
        ' 行の高さ plus the top offset.
        Dim 印字開始位置_左 As Single = 0.005F
        For Each 列 As c印刷関連.テーブル_レイアウト.列情報 In 行レイアウト
            Dim cnt As DataDynamics.ActiveReports.TextBox

            cnt = テキスト生成(列, 行の高さ, 印字開始位置_左, 印字開始位置_上, 高さ自動調整, データの紐付け)
            コントロールリスト.Add(cnt)

            印字開始位置_左 += 列.幅
        Next
        Dim retVal As New SizeF(印字開始位置_左 + 0.005, 行の高さ + 印字開始位置_上)
        Return retVal
    End Function
#End Region

#Region "テキスト生成"
    Public Overridable Function テキスト生成(ByVal 列情報 As c印刷関連.テーブル_レイアウト.列情報, _
                                    ByVal 行の高さ As Single, _
                                    ByVal 印字開始位置_左 As Single, _
                                    ByVal 印字開始位置_上 As Single, _
                                    Optional ByVal 高さ自動調整 As Boolean = False, _
                                    Optional ByVal データの紐付け As Boolean = False) As DataDynamics.ActiveReports.TextBox

        ' With データの紐付け the column's 値 names a data field; otherwise it is printed as fixed text.
        Dim cnt As New DataDynamics.ActiveReports.TextBox

        cnt.Left = 印字開始位置_左
        cnt.Top = 印字開始位置_上
        cnt.Width = 列情報.幅
        cnt.Height = 行の高さ
        cnt.CanGrow = 高さ自動調整  'でcanshrinkはtrue
        cnt.WordWrap = True
        cnt.Font = 列情報.フォント
        ''必ずアライメントの設定が水平線に優先すること。(そうじゃないとまっすぐにならない)
        cnt.Alignment = 列情報.位置
        cnt.VerticalAlignment = 列情報.縦位置
        cnt.LineSpacing = 列情報.行間
        cnt.CharacterSpacing = 列情報.文字間
        cnt.Padding = 列情報.Padding
        c印刷関連.SetBorder(cnt.Border, 列情報.Border)
        If データの紐付け Then
            cnt.DataField = 列情報.値
        Else
            cnt.Text = 列情報.値
        End If
        Return cnt
    End Function
#End Region

#Region "罫線生成"
    Public Overridable Function 罫線生成(ByVal 列情報 As c印刷関連.テーブル_レイアウト.列情報, _
                                ByVal 行の高さ As Single, _
                                ByVal 印字開始位置_左 As Single, _
                                ByVal 印字開始位置_上 As Single) As DataDynamics.ActiveReports.Shape

        ' Covers the same rectangle as a text box built for the same column and position. Its
        ' LineStyle is set as a number matching the column's border style.
        Dim shape As New DataDynamics.ActiveReports.Shape
        '"但し印刷の場合_欄外にはみ出しているためエラー"--------------------
        shape.Left = 印字開始位置_左
        shape.Top = 印字開始位置_上

        shape.Width = 列情報.幅
        shape.Height = 行の高さ

        If 列情報.Border.Style = DataDynamics.ActiveReports.BorderLineStyle.None Then
            'Shape配置をしない場合と同じラインスタイルを入れておく。
            '文字列を使用してActiveReportsアセンブリをBindする問題への対応で値を直接使用。
            shape.LineStyle = 0
        Else
            ' mShapeLineWeight is 0 unless a subclass changes it.
            shape.LineWeight = mShapeLineWeight
            Select Case 列情報.Border.Style
                Case DataDynamics.ActiveReports.BorderLineStyle.None
                    '文字列を使用してActiveReportsアセンブリをBindする問題への対応で値を直接使用。
                    shape.LineStyle = 0
                Case DataDynamics.ActiveReports.BorderLineStyle.Solid
                    '文字列を使用してActiveReportsアセンブリをBindする問題への対応で値を直接使用。
                    shape.LineStyle = 1
                Case DataDynamics.ActiveReports.BorderLineStyle.Dash
                    '文字列を使用してActiveReportsアセンブリをBindする問題への対応で値を直接使用。
                    shape.LineStyle = 2
                Case DataDynamics.ActiveReports.BorderLineStyle.Dot
                    '文字列を使用してActiveReportsアセンブリをBindする問題への対応で値を直接使用。
                    shape.LineStyle = 3
                Case DataDynamics.ActiveReports.BorderLineStyle.DashDot
                    '文字列を使用してActiveReportsアセンブリをBindする問題への対応で値を直接使用。
                    shape.LineStyle = 4
                Case DataDynamics.ActiveReports.BorderLineStyle.DashDotDot
                    '文字列を使用してActiveReportsアセンブリをBindする問題への対応で値を直接使用。
                    shape.LineStyle = 5
            End Select
        End If

        Return shape
    End Function
#End Region

#Region "ラベル作成"
    Public Overridable Function ラベル作成(ByVal 列情報 As c印刷関連.テーブル_レイアウト.列情報, _
                                    ByVal 行の高さ As Single, _
                                    ByVal 印字開始位置_左 As Single, _
                                    ByVal 印字開始位置_上 As Single, _
                                    Optional ByVal データの紐付け As Boolean = False _
                                    ) As DataDynamics.ActiveReports.Label
        ' Works like テキスト生成 but builds a Label with no growth, padding or border, so it keeps its
        ' given height.
        Dim cnt As New DataDynamics.ActiveReports.Label
        cnt.Left = 印字開始位置_左
        cnt.Top = 印字開始位置_上
        cnt.WordWrap = True
        cnt.Font = 列情報.フォント

        cnt.Width = 列情報.幅
        cnt.Height = 行の高さ
        cnt.Alignment = 列情報.位置
        cnt.VerticalAlignment = 列情報.縦位置
        cnt.LineSpacing = 列情報.行間
        cnt.CharacterSpacing = 列情報.文字間

        If データの紐付け Then
            cnt.DataField = 列情報.値
        Else
            cnt.Text = 列情報.値
        End If
        Return cnt
    End Function
#End Region

#Region "Detail_BeforePrint_高さを揃える"
    ''' <summary>
    ''' The hooks run in a fixed order (Begin, height adjustment, End) before the detail count
    ''' rises.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        BeforePrint_Customize_Begin()

        BeforePrint_高さの調整処理()

        BeforePrint_Customize_End()

        mDetailCount += 1
    End Sub

    Public Overridable Sub BeforePrint_Customize_Begin()

    End Sub

    ''' <summary>
    ''' Nothing happens for an empty table or when automatic height is off.
    ''' </summary>
    Public Overridable Sub BeforePrint_高さの調整処理()
        If mデータ.Rows.Count = 0 OrElse mレイアウト.行高さ_Auto = False Then
            Exit Sub
        End If
        ' Only TextBoxes set the maximum, and types are compared by exact name, so subclasses of
        ' TextBox or Shape are skipped. For example, text boxes of 0.25, 0.6 and 0.25 with a
        ' layout height of 0.25 give a max of 0.6, and every text box and shape in Detail is
        ' raised to 0.6 so the row's cells line up.
        Dim max As Single = 0
        For Each cnt As DataDynamics.ActiveReports.ARControl In Detail.Controls
            Dim strC As String = cnt.GetType.ToString

            If strC = GetType(DataDynamics.ActiveReports.TextBox).ToString Then
                Dim txt As DataDynamics.ActiveReports.TextBox = cnt
                If max < txt.Height Then
                    max = txt.Height
                End If
            Else
                Continue For
            End If
        Next
        ' When no box grew beyond the layout height, the controls are left unchanged.
        If mレイアウト.行高さ_Detail < max Then
            For Each cnt As DataDynamics.ActiveReports.ARControl In Detail.Controls
                Dim strC As String = cnt.GetType.ToString

                If strC = GetType(DataDynamics.ActiveReports.TextBox).ToString Then
                    Dim txt As DataDynamics.ActiveReports.TextBox = cnt
                    If txt.Height < max Then
                        txt.Height = max
                    End If
                ElseIf strC = GetType(DataDynamics.ActiveReports.Shape).ToString Then
                    Dim shape As DataDynamics.ActiveReports.Shape = cnt
                    If shape.Height < max Then
                        shape.Height = max
                    End If
                Else
                    Continue For
                End If
            Next
        End If
    End Sub

    Public Overridable Sub BeforePrint_Customize_End()

    End Sub
#End Region

#Region "Detail_Format_改ページ"
    ''' <summary>
    ''' The PageBreak column is optional. When it is present, a value of TRUE in any letter case
    ''' puts a page break after that detail.
    ''' </summary>
    Public Overridable Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        If mデータ.Columns.Contains("PageBreak") Then
            ' Relies on Format running once per data row in order, so the counter is that row's
            ' index. For example, PageBreak "true" on row 2 starts a new page after the third
            ' detail.
            If UCase(mデータ.Rows(mDetail_FormatCount).Item("PageBreak").ToString) = "TRUE" Then
                Detail.NewPage = DataDynamics.ActiveReports.NewPage.After
            Else
                ' NewPage stays set on the section, so it is reset for rows without a break.
                Detail.NewPage = DataDynamics.ActiveReports.NewPage.None
            End If
        End If
        ' Counted whether or not the column exists, which keeps the index aligned with the rows.
        mDetail_FormatCount += 1
    End Sub
#End Region

End Class
End Namespace

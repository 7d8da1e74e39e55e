' Base class for ActiveReports reports that adds a replaceable page header and footer layout, an
' optional progress indicator and a trial watermark. A nested layout object builds fixed-position
' header and footer controls on first use and registers each one by name in a dictionary. At
' ReportStart those dictionaries replace the contents of PageHeader and PageFooter, or the
' sections are hidden. When 自動インジケータ is on, an indicator is created, its maximum is taken from the
' data source at ReportStart, and each PageEnd advances it. At ReportEnd every rendered page is
' stamped with SAMPLE when the shared trial flag is set.
Imports DataDynamics.ActiveReports.Document
Imports DataDynamics.ActiveReports

Namespace FcReports
Partial Public Class レポート_base
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Exposes the same field that 自動インジケータ fills, so an indicator assigned here is the one PageEnd
    ''' and 最大値自動設定 use.
    ''' </summary>
    Public Overridable Property dFormインジケータ() As d印刷インジケータ_base
        Get
            Return Me.mdFormインジケータ
        End Get
        Set(ByVal Value As d印刷インジケータ_base)
            Me.mdFormインジケータ = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the layout choice and the header and footer controls. It never touches the report; it
    ''' only collects controls in the two dictionaries that レイアウト反映 later copies into the sections.
    ''' </summary>
    Public Class レポート_Baseレイアウト

#Region "ヘッダー"
        Public Enum em_ヘッダーレイアウト
            なし
            通常
        End Enum
        ''' <summary>
        ''' Defaults to なし, the first member, so a new layout hides the header unless 通常 is set.
        ''' </summary>
        Private mヘッダレイアウト As em_ヘッダーレイアウト
        Public Property ヘッダーレイアウト() As em_ヘッダーレイアウト
            Get
                Return mヘッダレイアウト
            End Get
            Set(ByVal value As em_ヘッダーレイアウト)
                mヘッダレイアウト = value
            End Set
        End Property
        Private _mTxtヘッダ左上 As DataDynamics.ActiveReports.TextBox
        ''' <summary>
        ''' The first get creates a text box with fixed geometry and registers it under its name;
        ''' later gets return that same instance. Only controls touched before レイアウト反映 runs end up
        ''' in the header.
        ''' </summary>
        Public Property Txtヘッダ左上() As DataDynamics.ActiveReports.TextBox
            Get
                If _mTxtヘッダ左上 Is Nothing Then
                    _mTxtヘッダ左上 = New DataDynamics.ActiveReports.TextBox
                    With _mTxtヘッダ左上
                        .Height = 0.2!
                        .Left = 0!
                        .Name = "Txtヘッダ左上"
                        .Style = "vertical-align: bottom"

                        .Top = 0.2559055!
                        .Width = 2.087!
                        Me._ヘッダコントロール.Add(.Name, Me._mTxtヘッダ左上)
                    End With
                End If

                Return Me._mTxtヘッダ左上
            End Get
            Set(ByVal Value As DataDynamics.ActiveReports.TextBox)
                ' The name is forced so the dictionary key stays fixed. Because Dictionary.Add
                ' rejects a key already present, assigning after a get or an earlier set has
                ' registered this name throws ArgumentException.
                Value.Name = "Txtヘッダ左上"
                Me._mTxtヘッダ左上 = Value
                Me._ヘッダコントロール.Add(Value.Name, Me._mTxtヘッダ左上)
            End Set
        End Property
        Private _mTxtヘッダ右上 As DataDynamics.ActiveReports.TextBox
        Public Property Txtヘッダ右上() As DataDynamics.ActiveReports.TextBox
            Get
                If _mTxtヘッダ右上 Is Nothing Then
                    _mTxtヘッダ右上 = New DataDynamics.ActiveReports.TextBox
                    With _mTxtヘッダ右上
                        .Height = 0.2!
                        ' Left 5 plus width 2.087 puts the right edge at 7.087, matching the
                        ' length of the header rule.
                        .Left = 5!
                        .Name = "Txtヘッダ右上"
                        .Style = "vertical-align: bottom"

                        .Top = 0.2559055!
                        .Width = 2.087!
                        Me._ヘッダコントロール.Add(.Name, Me._mTxtヘッダ右上)
                    End With

                End If
                Return Me._mTxtヘッダ右上
            End Get
            Set(ByVal Value As DataDynamics.ActiveReports.TextBox)
                Value.Name = "Txtヘッダ右上"
                Me._mTxtヘッダ右上 = Value
                Me._ヘッダコントロール.Add(Value.Name, Me._mTxtヘッダ右上)
            End Set
        End Property
        Private _mTxtヘッダ中央 As DataDynamics.ActiveReports.TextBox
        Public Property Txtヘッダ中央() As DataDynamics.ActiveReports.TextBox
            Get
                If _mTxtヘッダ中央 Is Nothing Then
                    _mTxtヘッダ中央 = New DataDynamics.ActiveReports.TextBox
                    With _mTxtヘッダ中央
                        ' Vertically the title spans 0.389 to 0.714, overlapping both text rows
                        ' but ending above the rule at 0.737.
                        .Height = 0.3251969!
                        .Left = 0.1051181!
                        .Name = "Txtヘッダ中央"
                        .Style = "font-size: 14pt; text-align: center; vertical-align: middle; ddo-char-set: 1"

                        .Top = 0.3889764!
                        .Width = 6.877953!
                        Me._ヘッダコントロール.Add(.Name, Me._mTxtヘッダ中央)
                    End With

                End If
                Return Me._mTxtヘッダ中央
            End Get
            Set(ByVal Value As DataDynamics.ActiveReports.TextBox)
                Value.Name = "Txtヘッダ中央"
                Me._mTxtヘッダ中央 = Value
                Me._ヘッダコントロール.Add(Value.Name, Me._mTxtヘッダ中央)
            End Set
        End Property
        Private _mTxtヘッダ左下 As DataDynamics.ActiveReports.TextBox
        Public Property Txtヘッダ左下() As DataDynamics.ActiveReports.TextBox
            Get
                If _mTxtヘッダ左下 Is Nothing Then
                    _mTxtヘッダ左下 = New DataDynamics.ActiveReports.TextBox
                    With _mTxtヘッダ左下
                        .Height = 0.2!
                        .Left = 0!
                        .Name = "Txtヘッダ左下"
                        .Style = "vertical-align: bottom"

                        ' Top 0.456 is 0.256 + 0.2, so this row starts exactly where the top-row
                        ' boxes end.
                        .Top = 0.456!
                        .Width = 2.087!
                        Me._ヘッダコントロール.Add(.Name, Me._mTxtヘッダ左下)
                    End With

                End If
                Return Me._mTxtヘッダ左下
            End Get
            Set(ByVal Value As DataDynamics.ActiveReports.TextBox)
                Value.Name = "Txtヘッダ左下"
                Me._mTxtヘッダ左下 = Value
                Me._ヘッダコントロール.Add(Value.Name, Me._mTxtヘッダ左下)
            End Set
        End Property
        Private _mTxtヘッダ右下 As DataDynamics.ActiveReports.TextBox
        Public Property Txtヘッダ右下() As DataDynamics.ActiveReports.TextBox
            Get

                If _mTxtヘッダ右下 Is Nothing Then
                    _mTxtヘッダ右下 = New DataDynamics.ActiveReports.TextBox
                    With _mTxtヘッダ右下
                        .Height = 0.2!
                        .Left = 5!
                        .Name = "Txtヘッダ右下"
                        .Style = "vertical-align: bottom"

                        .Top = 0.456!
                        .Width = 2.087!
                        Me._ヘッダコントロール.Add(.Name, Me._mTxtヘッダ右下)
                    End With

                End If
                Return Me._mTxtヘッダ右下
            End Get
            Set(ByVal Value As DataDynamics.ActiveReports.TextBox)
                Value.Name = "Txtヘッダ右下"
                Me._mTxtヘッダ右下 = Value
                Me._ヘッダコントロール.Add(Value.Name, Me._mTxtヘッダ右下)
            End Set
        End Property
        Private _mLineヘッダ As DataDynamics.ActiveReports.Line
        Public Property Lineヘッダ() As DataDynamics.ActiveReports.Line
            Get
                If _mLineヘッダ Is Nothing Then
                    ' Top, Y1 and Y2 are equal and Height is 0, which gives a horizontal rule from
                    ' X1 0 to X2 7.086614 under the header texts.
                    _mLineヘッダ = New DataDynamics.ActiveReports.Line
                    With _mLineヘッダ
                        .Height = 0!
                        .Left = 0!
                        .LineColor = System.Drawing.Color.LightGray
                        .LineWeight = 9.0!
                        .Name = "Lineヘッダ"

                        .Top = 0.737!
                        .Width = 7.086614!
                        .X1 = 0!
                        .X2 = 7.086614!
                        .Y1 = 0.737!
                        .Y2 = 0.737!
                        Me._ヘッダコントロール.Add(.Name, Me._mLineヘッダ)
                    End With
                End If

                Return Me._mLineヘッダ
            End Get
            Set(ByVal value As DataDynamics.ActiveReports.Line)
                value.Name = "Lineヘッダ"
                Me._mLineヘッダ = value
                Me._ヘッダコントロール.Add(value.Name, Me._mLineヘッダ)
            End Set
        End Property
#End Region


#Region "フッター"

        Public Enum em_フッターレイアウト
            なし
            通常
        End Enum

        Private mフッタレイアウト As em_フッターレイアウト
        ''' <summary>
        ''' Also defaults to なし, which makes ReportStart hide the whole footer, page numbers
        ''' included, unless 通常 is chosen.
        ''' </summary>
        Public Property フッターレイアウト() As em_フッターレイアウト
            Get
                Return mフッタレイアウト
            End Get
            Set(ByVal value As em_フッターレイアウト)
                mフッタレイアウト = value
            End Set
        End Property
        Private _mTxtフッタ左 As DataDynamics.ActiveReports.TextBox
        Public Property Txtフッタ左() As DataDynamics.ActiveReports.TextBox
            Get
                If _mTxtフッタ左 Is Nothing Then
                    _mTxtフッタ左 = New DataDynamics.ActiveReports.TextBox
                    With _mTxtフッタ左
                        .Height = 0.2!
                        .Left = 0!
                        .Name = "Txtフッタ左"

                        .Top = 0.07244095!
                        .Width = 6.877953!
                        Me._フッタコントロール.Add(.Name, Me._mTxtフッタ左)
                    End With
                End If

                Return Me._mTxtフッタ左
            End Get
            Set(ByVal Value As DataDynamics.ActiveReports.TextBox)
                Value.Name = "Txtフッタ左"
                Me._mTxtフッタ左 = Value
                Me._フッタコントロール.Add(Value.Name, Me._mTxtフッタ左)
            End Set
        End Property
        Private _mTxtフッタ右 As DataDynamics.ActiveReports.TextBox
        Public Property Txtフッタ右() As DataDynamics.ActiveReports.TextBox
            Get
                If _mTxtフッタ右 Is Nothing Then
                    _mTxtフッタ右 = New DataDynamics.ActiveReports.TextBox
                    With _mTxtフッタ右
                        .Height = 0.2!
                        ' Starts at 0.2087 with width 6.878, so the right edge is 7.087 and
                        ' right-aligned text lines up with the end of the rule. It overlaps
                        ' Txtフッタ左, which spans 0 to 6.878 and has no alignment style set.
                        .Left = 0.2086614!
                        .Name = "Txtフッタ右"
                        .Style = "text-align: right"

                        .Top = 0.07244095!
                        .Width = 6.877953!
                        Me._フッタコントロール.Add(.Name, Me._mTxtフッタ右)
                    End With
                End If

                Return Me._mTxtフッタ右
            End Get
            Set(ByVal Value As DataDynamics.ActiveReports.TextBox)
                Value.Name = "Txtフッタ右"
                Me._mTxtフッタ右 = Value
                Me._フッタコントロール.Add(Value.Name, Me._mTxtフッタ右)
            End Set
        End Property
        Private _mLineフッタ As DataDynamics.ActiveReports.Line
        Public Property Lineフッタ() As DataDynamics.ActiveReports.Line
            Get
                If _mLineフッタ Is Nothing Then
                    _mLineフッタ = New DataDynamics.ActiveReports.Line
                    With _mLineフッタ
                        .Height = 0!
                        .Left = 0!
                        ' RGB 211,211,211 is the same shade as Color.LightGray used for the header
                        ' rule. This one is thinner at weight 5 and sits at 0.041, just above the
                        ' footer texts at 0.072.
                        .LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
                        .LineWeight = 5.0!
                        .Name = "Lineフッタ"

                        .Top = 0.04094489!
                        .Width = 7.086611!
                        .X1 = 0!
                        .X2 = 7.086611!
                        .Y1 = 0.04094489!
                        .Y2 = 0.04094489!
                        Me._フッタコントロール.Add(.Name, Me._mLineフッタ)
                    End With

                End If
                Return Me._mLineフッタ

            End Get
            Set(ByVal value As DataDynamics.ActiveReports.Line)
                value.Name = "Lineフッタ"
                Me._mLineフッタ = value
                Me._フッタコントロール.Add(value.Name, Me._mLineフッタ)

            End Set
        End Property

#End Region

        ''' <summary>
        ''' Both dictionaries are keyed by control name and are exactly what レイアウト反映 places into
        ''' PageHeader and PageFooter. Anything added here directly also shows up, and a second Add
        ''' of the same name throws.
        ''' </summary>
        Public _ヘッダコントロール As New Dictionary(Of String, DataDynamics.ActiveReports.ARControl)
        Public _フッタコントロール As New Dictionary(Of String, DataDynamics.ActiveReports.ARControl)

    End Class
    ''' <summary>
    ''' Created up front so ReportStart always has a layout. Setting this property to Nothing makes
    ''' レイアウト反映 return at once and leaves the designer-built sections untouched.
    ''' </summary>
    Private mレイアウト As レポート_Baseレイアウト = New レポート_Baseレイアウト
    Public Property レイアウト() As レポート_Baseレイアウト
        Get
            Return Me.mレイアウト
        End Get
        Set(ByVal Value As レポート_Baseレイアウト)
            Me.mレイアウト = Value
        End Set
    End Property

    ''' <summary>
    ''' Turning this on creates a default indicator only when none is assigned, so one set earlier
    ''' through dFormインジケータ is kept. Turning it off does not release the indicator, and PageEnd
    ''' still advances it.
    ''' </summary>
    Public Property 自動インジケータ() As Boolean
        Get
            Return Me.m自動インジケータ
        End Get
        Set(ByVal Value As Boolean)
            Me.m自動インジケータ = Value
            If Me.m自動インジケータ = True And Me.mdFormインジケータ Is Nothing Then
                Me.mdFormインジケータ = New d印刷インジケータ_base()
            End If
        End Set
    End Property
    Private mdFormインジケータ As d印刷インジケータ_base  '印刷終わりでまだフォーム閉じられてなかったらバグるね
    ''' <summary>
    ''' Must be True, together with a non-null indicator, for PageEnd to update progress; it starts
    ''' True.
    ''' </summary>
    Private mdインジケータ稼働 As Boolean = True
    Protected m自動インジケータ As Boolean = False

    ''' <summary>
    ''' Fires once per rendered page and calls 現在値更新 with -1. It runs whenever an indicator exists,
    ''' whether or not 自動インジケータ is on.
    ''' </summary>
    Protected Overridable Sub レポート_base_PageEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PageEnd
        If Me.mdFormインジケータ IsNot Nothing AndAlso mdインジケータ稼働 Then
            Me.mdFormインジケータ.現在値更新(-1)
        End If
    End Sub
    Public Overridable Function 最大値自動設定() As Integer
        ' This requires dFormインジケータ to be set; 自動インジケータ = True guarantees that. No page exists
        ' yet when the report starts, so the records of DataSource give the maximum where it has them.
        Dim 最大値 As Integer = Me.Document.Pages.Count
        ' DataTable is tested first. A DataTable gives its row count, any ICollection gives its
        ' Count, and any other source, Nothing included, keeps the page count read above. Example:
        ' a DataTable of 120 rows leads to 最大値更新(120, 0) and a return of 120.
        If TypeOf Me.DataSource Is DataTable Then
            最大値 = CType(Me.DataSource, DataTable).Rows.Count
        ElseIf TypeOf Me.DataSource Is ICollection Then
            最大値 = CType(Me.DataSource, ICollection).Count
        End If
        Me.dFormインジケータ.最大値更新(最大値, 0)
        Return 最大値
    End Function
    Protected Overridable Sub レポート_base_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' The maximum is set before the layout is applied, so the indicator is ready before any
        ' PageEnd fires.
        If 自動インジケータ = True Then
            Me.最大値自動設定()
        End If

        'ヘッダー、フッターはここがメインにならないように？
        Me.レイアウト反映(Me.mレイアウト)
    End Sub

    ''' <summary>
    ''' Overridable hook wired to every footer Format event; the base version does nothing.
    ''' </summary>
    Protected Overridable Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
    End Sub
    ''' <summary>
    ''' Reads the live section height, so after レイアウト反映 has applied なし this returns 0; フッタ高さ behaves
    ''' the same for the footer.
    ''' </summary>
    Public ReadOnly Property ヘッダ高さ() As Single
        Get
            Return Me.PageHeader.Height
        End Get
    End Property
    Public ReadOnly Property フッタ高さ() As Single
        Get
            Return Me.PageFooter.Height
        End Get
    End Property
    ''' <summary>
    ''' Applies a layout in two steps. First the enums decide whether each section is hidden and set
    ''' to zero height; then each section's controls are cleared and refilled from the layout's
    ''' dictionaries. The clear runs for both sections whatever the enum says, so designer-placed
    ''' controls are dropped and only dictionary entries remain.
    ''' </summary>
    Public Overridable Sub レイアウト反映(Optional ByRef レイアウト As レポート_Baseレイアウト = Nothing)

        ' Nothing, including the omitted optional argument, leaves both sections exactly as
        ' designed.
        If レイアウト Is Nothing Then
            Return
        End If
        With レイアウト
            Select Case .ヘッダーレイアウト
                Case レポート_Baseレイアウト.em_ヘッダーレイアウト.なし
                    Me.PageHeader.Visible = False
                    Me.PageHeader.Height = 0
                Case レポート_Baseレイアウト.em_ヘッダーレイアウト.通常
                    '今は何もなし
            End Select
            Select Case .フッターレイアウト
                Case レポート_Baseレイアウト.em_フッターレイアウト.なし
                    Me.PageFooter.Visible = False
                    Me.PageFooter.Height = 0
                ' Adds the report's own page-number boxes to the layout's footer dictionary,
                ' changing the layout object passed in. Since Add rejects existing keys, calling
                ' this again with the same layout and 通常 throws ArgumentException.
                Case レポート_Baseレイアウト.em_フッターレイアウト.通常
                    レイアウト._フッタコントロール.Add(Txt現在ページ.Name, Txt現在ページ)
                    レイアウト._フッタコントロール.Add(Txtスラッシュ.Name, Txtスラッシュ)
                    レイアウト._フッタコントロール.Add(Txt最大ページ.Name, Txt最大ページ)
            End Select

            '地味に、ここを常に最初にコピーしたほうがいいかね？
            Me.PageHeader.Controls.Clear()
            For Each kvp As KeyValuePair(Of String, ARControl) In ._ヘッダコントロール
                Me.PageHeader.Controls.Add(kvp.Value)
            Next
            Me.PageFooter.Controls.Clear()
            For Each kvp As KeyValuePair(Of String, ARControl) In ._フッタコントロール
                Me.PageFooter.Controls.Add(kvp.Value)
            Next
        End With


    End Sub
    ''' <summary>
    ''' Runs after every page exists in Document.Pages, which is what lets the watermark reach all
    ''' of them.
    ''' </summary>
    Protected Overridable Sub レポート_base_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd

        Draw体験版Text(Me)


    End Sub

    ''' <summary>
    ''' Shared so any ActiveReport can be stamped; it does nothing unless the common trial flag is
    ''' set.
    ''' </summary>
    Public Shared Sub Draw体験版Text(ByVal rpt As ActiveReport)
        If c印刷_共通設定.印刷関連_定義.印刷_Is体験版 = True Then
            ' Evaluated left to right as (PaperHeight − Top) + Bottom, so 11.69 − 0.5 + 0.3 gives
            ' 11.49. The width is computed the same way from Left and Right.
            Dim l用紙縦 As Single = rpt.PageSettings.PaperHeight - rpt.PageSettings.Margins.Top + rpt.PageSettings.Margins.Bottom
            Dim l用紙横 As Single = rpt.PageSettings.PaperWidth - rpt.PageSettings.Margins.Left + rpt.PageSettings.Margins.Right
            For Each pag As DataDynamics.ActiveReports.Document.Page In rpt.Document.Pages
                With pag
                    .ForeColor = System.Drawing.Color.FromArgb(220, 220, 220)
                    .Font = New Font("ＭＳ ゴシック", 60)
                    .VerticalTextAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
                    .TextAlignment = DataDynamics.ActiveReports.TextAlignment.Center
                    ' Draws light gray 60-point text over each existing page, centred both ways in
                    ' the rectangle that starts at (0,0) with the sizes computed above.
                    .DrawText("SAMPLE", 0, 0, l用紙横, l用紙縦)
                End With
            Next
        End If
    End Sub

End Class
End Namespace

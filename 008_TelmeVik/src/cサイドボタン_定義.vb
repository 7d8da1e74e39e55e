''' <summary>
''' One shortcut of the side-button column: the texts of the button and of its settings dialog,
''' where it leads (Major, Minor, Page) and, for the service-provider and residential modes, other
''' targets (TOP画面 as Major means "same as the base target").
''' </summary>
Public Class cサイドボタン_定義
    ''' <summary>Name in the settings dialog's list, e.g. "職員情報【職員】".</summary>
    Public ReadOnly 設定ダイアログ_表示文字列 As String
    ''' <summary>Key of the shortcut, unique in the list; kept in the button's Tag and _MyTag.</summary>
    Public ReadOnly 設定ダイアログTag_文字列 As String
    Public ReadOnly キャプション_文字列 As String
    Public ReadOnly ツールチップ_文字列 As String
    Public ReadOnly Major As en.タブボタン_番号
    Public ReadOnly Minor As en.タブシート_番号
    Public ReadOnly Page As Integer
    ''' <summary>The fourth number of each definition (&amp;HFF in all of them).</summary>
    Public ReadOnly 表示フラグ As Integer
    Public ReadOnly 提供モード_Major As en.タブボタン_番号
    Public ReadOnly 提供モード_Minor As en.タブシート_番号
    Public ReadOnly 提供モード_Page As Integer
    Public ReadOnly 居住モード_Major As en.タブボタン_番号
    Public ReadOnly 居住モード_Minor As en.タブシート_番号
    Public ReadOnly 居住モード_Page As Integer

    Public Sub New(ByVal 設定ダイアログ_表示文字列 As String, ByVal 設定ダイアログTag_文字列 As String, ByVal キャプション_文字列 As String, ByVal ツールチップ_文字列 As String,
                   ByVal Major As en.タブボタン_番号, ByVal Minor As en.タブシート_番号, ByVal Page As Integer, ByVal 表示フラグ As Integer,
                   ByVal 提供モード_Major As en.タブボタン_番号, ByVal 提供モード_Minor As en.タブシート_番号, ByVal 提供モード_Page As Integer,
                   ByVal 居住モード_Major As en.タブボタン_番号, ByVal 居住モード_Minor As en.タブシート_番号, ByVal 居住モード_Page As Integer)
        Me.設定ダイアログ_表示文字列 = 設定ダイアログ_表示文字列
        Me.設定ダイアログTag_文字列 = 設定ダイアログTag_文字列
        Me.キャプション_文字列 = キャプション_文字列
        Me.ツールチップ_文字列 = ツールチップ_文字列
        Me.Major = Major
        Me.Minor = Minor
        Me.Page = Page
        Me.表示フラグ = 表示フラグ
        Me.提供モード_Major = 提供モード_Major
        Me.提供モード_Minor = 提供モード_Minor
        Me.提供モード_Page = 提供モード_Page
        Me.居住モード_Major = 居住モード_Major
        Me.居住モード_Minor = 居住モード_Minor
        Me.居住モード_Page = 居住モード_Page
    End Sub
End Class

' Builds a table row as a text box plus a line control per column, placing columns left to right
' after a thin outer-border offset. The text boxes lose their own borders, and the row's size goes
' back to the caller.
Imports DataDynamics.ActiveReports
Namespace FcReports
Public Class rpt_sテーブル_細線用
    Inherits FcReports.rpt_sテーブル

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub
    Public Sub New(ByVal データ As System.Data.DataTable, ByVal レイアウト As c印刷関連.テーブル_レイアウト)

        MyBase.New(データ, レイアウト)

    End Sub
#End Region
    '************************************************************
    '内容説明：印刷1行分のコントロールの生成
    '　　　　　列情報リストに従ってコントロールを生成する。
    '　　　　　戻り値は次の列の開始位置となる。
    '改訂履歴：2012.08.02　初期作成
    '************************************************************
    Public Overrides Function 行の作成(ByVal 行レイアウト As List(Of c印刷関連.テーブル_レイアウト.列情報), ByVal 行の高さ As Single, ByVal 印字開始位置_上 As Single, ByVal コントロールリスト As System.Collections.Generic.List(Of DataDynamics.ActiveReports.ARControl), Optional ByVal 高さ自動調整 As Boolean = False, Optional ByVal データの紐付け As Boolean = False) As System.Drawing.SizeF
        ' The first column starts this far in from the left edge.
        Dim 罫線幅 As Single = 5 * 0.001 '外枠罫線幅
        Dim 現在位置 As Single = 罫線幅
        For Each 列情報 As c印刷関連.テーブル_レイアウト.列情報 In 行レイアウト


            コントロールリスト.Add(テキスト生成(列情報, 行の高さ, 現在位置, 印字開始位置_上, 高さ自動調整, データの紐付け))
            コントロールリスト.Add(罫線生成(列情報, 行の高さ, 現在位置, 印字開始位置_上))
            現在位置 = 現在位置 + 列情報.幅
        Next

        ' Width is the column widths plus 0.005 at each end, e.g. columns 1.0 and 0.5 give 1.51.
        Return New SizeF(現在位置 + 5 * 0.001, 行の高さ + 印字開始位置_上)

    End Function
    Public Overrides Function テキスト生成(ByVal 列情報 As c印刷関連.テーブル_レイアウト.列情報, ByVal 行の高さ As Single, ByVal 印字開始位置_左 As Single, ByVal 印字開始位置_上 As Single, Optional ByVal 高さ自動調整 As Boolean = False, Optional ByVal データの紐付け As Boolean = False) As DataDynamics.ActiveReports.TextBox
        テキスト生成 = MyBase.テキスト生成(列情報, 行の高さ, 印字開始位置_左, 印字開始位置_上, 高さ自動調整, データの紐付け)
        テキスト生成.Border.Style = BorderLineStyle.None
    End Function

   
End Class
End Namespace

' Builds the table report so group headers repeat on each page break, even on pages without detail
' rows.
Imports DataDynamics.ActiveReports
Namespace BelriTix
Public Class rpt_sテーブル_改ページ時ヘッダ再表示
    Inherits rpt_sテーブル

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub
    Public Sub New(ByVal データ As System.Data.DataTable, ByVal レイアウト As c印刷関連.テーブル_レイアウト)

        MyBase.New(データ, レイアウト)
        ' Called after the base constructor so these group settings are applied once the data and
        ' layout are set.
        Group設定(GroupKeepTogether.All, True, RepeatStyle.OnPageIncludeNoDetail)
    End Sub
#End Region

End Class
End Namespace

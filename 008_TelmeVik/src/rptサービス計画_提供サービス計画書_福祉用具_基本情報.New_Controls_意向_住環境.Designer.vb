Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報

    Inherits FcReports.レポート_base

  '【※注意※】
  '属性を変更する場合、プロジェクトのプロパティ > 参照設定 > FcReports のコピーローカルを Falseに維持する必要があります

  Public Sub New()
    InitializeComponent()
  End Sub

#Region "ActiveReports デザイナで生成されたコード "


  Private WithEvents TextBox82 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txt意向_ご本人 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txt意向_ご家族 As DataDynamics.ActiveReports.TextBox
  Private WithEvents TextBox85 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Shape13 As DataDynamics.ActiveReports.Shape
  Private WithEvents Txt住環境_備考 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Lbl住環境_戸建 As DataDynamics.ActiveReports.Label
  Private WithEvents Label71 As DataDynamics.ActiveReports.Label
  Private WithEvents Label72 As DataDynamics.ActiveReports.Label
  Private WithEvents Lbl住環境_集合住宅 As DataDynamics.ActiveReports.Label
  Private WithEvents Label74 As DataDynamics.ActiveReports.Label
  Private WithEvents Label75 As DataDynamics.ActiveReports.Label
  Private WithEvents Label76 As DataDynamics.ActiveReports.Label
  Private WithEvents Lbl住環境_階数 As DataDynamics.ActiveReports.Label
  Private WithEvents TextBox87 As DataDynamics.ActiveReports.TextBox
  Private WithEvents TextBox88 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txt総合的な援助方針 As DataDynamics.ActiveReports.TextBox
  Private WithEvents TextBox90 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Label78 As DataDynamics.ActiveReports.Label
  Private WithEvents Label80 As DataDynamics.ActiveReports.Label
  Private WithEvents Label81 As DataDynamics.ActiveReports.Label
  Private WithEvents Lbl生年月日_和暦年号まる As DataDynamics.ActiveReports.Label
  Private WithEvents lblADL日付_年月 As DataDynamics.ActiveReports.Label
  Private WithEvents Label2 As DataDynamics.ActiveReports.Label
  Private WithEvents Lbl住環境_エレベーター_あり As DataDynamics.ActiveReports.Label
  Private WithEvents Label6 As DataDynamics.ActiveReports.Label
  Private WithEvents Lbl住環境_エレベーター_なし As DataDynamics.ActiveReports.Label
  Private WithEvents Label10 As DataDynamics.ActiveReports.Label
  Private WithEvents Lbl生年月日_年 As DataDynamics.ActiveReports.Label
  Private WithEvents Lbl生年月日_月 As DataDynamics.ActiveReports.Label
  Private WithEvents Lbl生年月日_日 As DataDynamics.ActiveReports.Label
  Private WithEvents Label5 As DataDynamics.ActiveReports.Label
  Private WithEvents Label8 As DataDynamics.ActiveReports.Label
  Private WithEvents Txt管理番号タイトル As DataDynamics.ActiveReports.TextBox
  Private WithEvents TextBox92 As DataDynamics.ActiveReports.TextBox
  Private WithEvents TextBox93 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txt管理番号 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txt作成日 As DataDynamics.ActiveReports.TextBox
  Private WithEvents Txt作成者 As DataDynamics.ActiveReports.TextBox
#End Region

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報

    Inherits FcReports.レポート_base


End Class

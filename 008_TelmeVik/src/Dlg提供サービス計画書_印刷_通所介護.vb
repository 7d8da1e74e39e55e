Partial Class Dlg提供サービス計画書_印刷_通所介護

End Class

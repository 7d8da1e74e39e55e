''' <summary>
''' 印刷_サービス計画_予防サービス計画のダイアログクラス
''' </summary>
Public Class Dlg印刷_サービス計画_予防サービス計画
    Inherits AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系

End Class

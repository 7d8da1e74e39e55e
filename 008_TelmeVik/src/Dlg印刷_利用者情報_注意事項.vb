''' <summary>
''' Print dialog class with no members of its own here; c利用者_注意事項 disables its combo作成者 when the
''' dialog loads.
''' </summary>
Public Class Dlg印刷_利用者情報_注意事項

End Class

''' <summary>
''' Comparison of the initial-value settings with the own office's settings. Its only user,
''' c登録_初期値情報画面.check事業所情報あり_なしによるチェック, declares a local of it and does the comparison
''' inline, so the class has no members.
''' </summary>
Public Class c基本情報vs事業所情報
End Class

' Declares the public class with an empty body, with every variable required to be declared.
Option Explicit On

Public Class f実績管理_利用者_事業者別_一覧
End Class

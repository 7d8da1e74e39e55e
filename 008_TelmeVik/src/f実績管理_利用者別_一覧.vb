' Declares an empty class, compiled with explicit declarations and strict typing required.
Option Explicit On
Option Strict On
Public Class f実績管理_利用者別_一覧

End Class

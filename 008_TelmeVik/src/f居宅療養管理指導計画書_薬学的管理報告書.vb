' Declares a public class with no members here, compiled with late binding and implicit narrowing
' conversions allowed.
Option Strict Off
Option Explicit On

Public Class f居宅療養管理指導計画書_薬学的管理報告書

End Class

' Declares a class with no members, under file options that allow implicit narrowing conversions
' and late binding but require every variable to be declared.
Option Strict Off
Option Explicit On
Public Class f提供サービス計画書_訪問看護報告書

End Class

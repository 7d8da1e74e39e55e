' Declares public class fガイドライン02_家族状況, whose body here holds no members.
Imports TelmeVik.lib
Imports TelmeVik.en

Public Class fガイドライン02_家族状況

End Class

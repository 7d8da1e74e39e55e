' Declares the class with no members here, importing the shared report namespaces.
Imports TelmeVik.FcCommon.Reports
Imports TelmeVik.FcCommon

Public Class Dlg印刷_居宅療養管理指導計画書_病院診療所

End Class

' The tests reach the viewer's modules (m共通情報, m印刷処理).
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Tests")>

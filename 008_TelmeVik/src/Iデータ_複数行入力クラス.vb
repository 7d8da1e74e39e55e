''' <summary>
''' Implementers expose a read-write integer sort number for display ordering.
''' </summary>
Public Interface Iデータ_複数行入力クラス
    Property 表示用ソート番号() As Integer
End Interface

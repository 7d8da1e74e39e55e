' Builds a 100-entry flag array indexed by service type code: 11 to 99 true, 0 to 10 false.
Option Strict Off
Option Explicit On

Module mLicense

    ' ライセンスが設定されているか調べ、サービス認証を取得する。
    Public Function GetNinsyoService(Optional ByVal isKyoseiSet As Boolean = False) As Boolean()

        Dim i As Integer
        Dim nini(99) As Boolean

        For i = 11 To UBound(nini)
            nini(i) = True
        Next


        Return nini

    End Function


End Module

' Looks up an insurer by number in the two-dimensional list 保険者_初期データリスト, whose columns 0-2 hold
' code, name and kana, and returns them as one structure.
Partial Module m保険者_初期データ
    Public Structure 保険者_初期データ
        Public 保険者コード As String
        Public 保険者名称 As String
        Public 保険者カナ As String
    End Structure

    Public Function Find保険者_初期データ(ByVal i保険者番号 As String) As 保険者_初期データ
        Dim myStruct As 保険者_初期データ

        With myStruct

            .保険者コード = ""
            .保険者名称 = ""
            .保険者カナ = ""

            Dim i As Integer
            ' There is no Exit For, so with duplicate numbers the last matching row wins, and no
            ' match leaves all three fields empty.
            For i = 0 To UBound(保険者_初期データリスト, 1)
                If 保険者_初期データリスト(i, 0) = i保険者番号 Then
                    .保険者コード = 保険者_初期データリスト(i, 0)
                    .保険者名称 = 保険者_初期データリスト(i, 1)
                    .保険者カナ = 保険者_初期データリスト(i, 2)
                End If
            Next


        End With

        Find保険者_初期データ = myStruct
    End Function

End Module

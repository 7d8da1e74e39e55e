Partial Public Class c登録_事業所画面
    ''' <summary>
    ''' Office-number check of the community-based services (kinds 28, 38-39 and 71-77, the ones
    ''' IsDataOK marks as isCmsNumberChkHani): those offices are designated by the municipality, so
    ''' their number carries 7 as its third digit. Another number only warns, as the duplicate
    ''' number does; answering No clears isOK. Returns whether the number passed.
    ''' </summary>
    Private Function isCmsNumberChkHaniCheck(ByRef isOK As Boolean) As Boolean
        Dim is地域密着 As Boolean = mData(28) OrElse mData(38) OrElse mData(39)
        For i As Integer = 71 To 77
            is地域密着 = is地域密着 OrElse mData(i)
        Next
        If Not is地域密着 OrElse "7" = Mid(mData.事業所番号, 3, 1) Then Return True
        If vbNo = MsgBox("地域密着型サービスの事業所番号は、3桁目が「7」です。" & vbCr & "それでも保存しますか？" & vbCr & vbCr & _
                         "　　事業所番号：" & mData.事業所番号, MsgBoxStyle.YesNo) Then
            isOK = False
            クライアントForm.txt事業所番号.Focus()
        End If
        Return False
    End Function
End Class

''' <summary>
''' Reverses the layout of its configurable parent: the six user-key digits come first and the
''' stored 14-character part fills the last 14 positions. Building, checking and reconciliation key
''' extraction are overridden together, so they agree on that order.
''' </summary>
Public Class c集金代行業者_汎用２集金代行会社
    Inherits c集金代行業者_汎用の集金代行会社
    Public Overrides Function f_Get自社情報_汎用_顧客番号14桁_名称() As String
        Return "顧客番号下14桁"
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "利用者Keyの下6桁の数字 + 自社情報の【汎用】" & f_Get自社情報_汎用_顧客番号14桁_名称()
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        With mデータ_Cash_自社情報
            If 20 = Len(iデータ_顧客番号20桁) Then
            Else
                Return False
            End If

            ' The last 14 characters must equal the stored part, and the first six characters must
            ' be numeric.
            If .集金代行会社_汎用_顧客番号上14桁 = f_Right(iデータ_顧客番号20桁, 14, " ") Then
            Else
                Return False
            End If

            If isNum(Mid(iデータ_顧客番号20桁, 1, 6)) Then
            Else
                Return False
            End If

        End With

        Return True
    End Function
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        MsgBox("委託者コードは10桁固定です。" & vbCr & vbCr & "また、下記の項目も設定してください。" & vbCr & vbCr & "　1.【汎用】コード区分" & vbCr & "　2.【汎用】新規コード" & vbCr & "　3.【汎用】顧客番号の下14桁")
    End Sub
#Region "データレコード内容の変更"
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' For example, key "KY001234" and part "ABCDEFGHIJKLMN" give "001234ABCDEFGHIJKLMN".
            Return "" & f_Right(Mid(mデータ_Cash_利用者情報.PK_Key, 3, 6), 6, "0") & f_Right(mデータ_Cash_自社情報.集金代行会社_汎用_顧客番号上14桁, 14, " ")
        End Get
    End Property
#End Region
#Region "消込対応"
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            ' The user key is rebuilt from the first six characters, because the digits now lead
            ' the number.
            Return "KY" & f_Left(mF26D_顧客番号, 6, " ")
        End Get
    End Property
#End Region


End Class

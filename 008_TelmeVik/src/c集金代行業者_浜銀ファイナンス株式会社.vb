''' <summary>
''' Supplies the rules for an agent whose consigner code is 4 to 8 alphanumeric characters, on top
''' of its base class. The customer number is a consigner part, a hyphen, the edition and the user
''' key, then zero-filled to 20. The consigner part is the full code when it is 8 long, otherwise
''' the last four characters of the header code. The check pattern, number builder, default file
''' name and reconciliation extraction all depend on that same choice of consigner part.
''' </summary>
Public Class c集金代行業者_浜銀ファイナンス株式会社
    Inherits c集金代行業者_1基本_リコーリース準拠
    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return en項目チェック.委託者コード_4桁から8桁の英数字
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "委託者下4桁 or 8桁+""-""+エディション2桁+利用者Key8桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        Const p方式 As String = "{0}-??KY######00000"
        ' Codes shorter than 8 use the last four characters of the header code. For example,
        ' "AB12" gives "AB12-??KY######00000", which is exactly 20 characters.
        Dim key As String = String.Format(p方式, If(8 > Len(mデータ_Cash_自社情報.委託者コード), f_Right(Me._pF04H_委託者コード, 4, "0"), mデータ_Cash_自社情報.委託者コード))
        ' An 8-character code makes the pattern 24 characters, and cutting it to 20 leaves only
        ' one trailing "0".
        key = Mid(key, 1, 20)
        Return (Trim(iデータ_顧客番号20桁)) Like key
    End Function
#Region "自社情報 入力時のデータチェック"
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With mデータ_Cash_自社情報
            If "" = .委託者コード Then
                PropMsg.Show("6201", vbOKOnly, "委託者コード")
                Return False
            End If
            ' Unlike the generic agent, the code is narrowed and upper-cased before its length is
            ' checked.
            .委託者コード = UCase(StrConv(.委託者コード, vbNarrow))

            If 4 <= Len(.委託者コード) AndAlso _
                Len(.委託者コード) <= 8 Then
            Else
                MsgBox("委託者コードは 4～8桁で入力してください。")
                Return False
            End If
        End With
        Return True
    End Function
#End Region
#Region "データレコード内容の変更"
    '(顧客番号)
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            Dim w_エディション文字列 As String = f_getエディション文字列()
            Dim w As String = mデータ_Cash_自社情報.委託者コード

            If 8 > Len(w) Then
                w = f_Right(Me._pF04H_委託者コード, 4, "0")
            End If
            Dim w_顧客番号 As String

            w_顧客番号 = w & "-" & _
                        w_エディション文字列 & _
                        mデータ_Cash_利用者情報.PK_Key

            ' "AB12-01KY001234" is 15 characters, and fitting it to 20 with "0" adds the five
            ' zeros the pattern expects.
            w_顧客番号 = f_Left(Trim(w_顧客番号), 20, "0")

            Return w_顧客番号
        End Get
    End Property
#End Region
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            ' For example, header code ending "AB12" gives "HIKIAB12.txt".
            Return "HIKI" & f_Right(Me._pF04H_委託者コード, 4, "0") & ".txt"
        End Get
    End Property
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        MsgBox("委託者コードは 4桁～8桁です。")
    End Sub
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            ' A number without "KY" is flagged with error code "3377" and a format-error detail.
            If 0 < InStr(mF26D_顧客番号, "KY") Then
            Else
                _消込み_チェック値 = mF26D_顧客番号
                _消込み_エラー_コード = "3377"
                _消込み_エラー_補助情報 = "顧客番号のフォーマットエラー"
                Return False
            End If
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            ' Exactly eight characters from "KY" are taken, so trailing zero padding is dropped.
            Return Mid(mF26D_顧客番号, InStr(mF26D_顧客番号, "KY"), 8)
        End Get
    End Property

    Public Overrides ReadOnly Property _pIs自社情報_振替結果出力用Textファイル入力域を表示する() As Boolean
        Get
            Dim w As Boolean
            w = MyBase._pIs自社情報_振替結果出力用Textファイル入力域を表示する
            ' The base value is read but ignored, and False is always returned, so the result-file
            ' input area is hidden for this agent.
            Return False
        End Get
    End Property
End Class

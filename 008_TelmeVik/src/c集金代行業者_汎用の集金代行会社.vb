''' <summary>
''' Supplies the rules for a configurable collection agent whose code classification, new code and a
''' 14-character customer-number part are entered in the company information rather than fixed. The
''' customer number is that 14-character part followed by six digits taken from the user key.
''' Reconciliation rebuilds the key as "KY" plus the last six characters. Entry checks show a
''' message and return False on the first failing field. Passing checks defer to the base class.
''' Result-file naming is also checked here: the output name gets a date default, and the result
''' name is limited to 20 bytes.
''' </summary>
Public Class c集金代行業者_汎用の集金代行会社
    Inherits c集金代行業者_0基本
#Region "自社情報の項目チェック"
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        ' The header code must equal the stored code exactly, including case. Entry validation
        ' below stores it upper-cased and narrowed.
        If mデータ_Cash_自社情報.委託者コード <> iヘッダ_委託者コード10桁 Then Return False
        Return True
    End Function
#End Region
#Region "利用者情報の項目チェック"
    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        ' The new code and the code classification are checked against values entered in the
        ' company information instead of fixed values.
        Return en項目チェック.汎用_集金代行業者_新規コード_自社情報より
    End Function
    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.汎用_集金代行業者_コード区分_自社情報より
    End Function
    Public Overrides Function f_Get自社情報_汎用_顧客番号14桁_名称() As String
        MyBase.f_Get自社情報_汎用_顧客番号14桁_名称()
        ' This label names the stored 14-character part in messages. Subclasses replace it, and an
        ' empty label switches the 14-character check off.
        Return "顧客番号上14桁"
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "自社情報の【汎用】" & f_Get自社情報_汎用_顧客番号14桁_名称() & " + 利用者Keyの下6桁の数字"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        With mデータ_Cash_自社情報
            ' Three checks apply in order. The number must be 20 characters long, it must start
            ' with the stored prefix, and the rest must be numeric. For example, prefix
            ' "ABCDEFGHIJKLMN" accepts "ABCDEFGHIJKLMN001234".
            If 20 = Len(iデータ_顧客番号20桁) Then
            Else
                Return False
            End If

            ' The comparison length comes from the stored prefix. An empty stored prefix therefore
            ' matches any number.
            If .集金代行会社_汎用_顧客番号上14桁 = Mid(iデータ_顧客番号20桁, 1, Len(.集金代行会社_汎用_顧客番号上14桁)) Then
            Else
                Return False
            End If

            If isNum(Mid(iデータ_顧客番号20桁, 1 + Len(.集金代行会社_汎用_顧客番号上14桁))) Then
            Else
                Return False
            End If

        End With

        Return True
    End Function
#End Region
#Region "自社情報 入力時のデータチェック"
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With mデータ_Cash_自社情報
            If "" = .委託者コード Then
                MsgBox("英数字で10桁の委託者コードを入力してください。")
                Return False
            End If
            If 10 <> Len(.委託者コード) Then
                MsgBox("10桁の委託者コードを入力してください。")
                Return False
            End If
            ' Conversion to narrow, upper-case characters happens only after the 10-character
            ' length check. The length is measured on the text as entered.
            .委託者コード = UCase(StrConv(.委託者コード, vbNarrow))
        End With
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_汎用_コード区分() As Boolean
        If "" = mデータ_Cash_自社情報.集金代行会社_汎用_コード区分 Then
            MsgBox("【汎用】コード区分を選択してください。")
            Return False
        End If
        ' Only the empty case is rejected here, and the remaining checks are left to the base
        ' class.
        Return MyBase.f_IsDataOK_自社情報_汎用_コード区分()
    End Function
    Public Overrides Function f_IsDataOK_自社情報_汎用_新規コード() As Boolean
        If "" = mデータ_Cash_自社情報.集金代行会社_汎用_新規コード Then
            MsgBox("【汎用】新規コードを選択してください。")
            Return False
        End If
        Return MyBase.f_IsDataOK_自社情報_汎用_新規コード()
    End Function
    Public Overrides Function f_IsDataOK_自社情報_汎用_顧客番号14桁() As Boolean
        ' An empty label, as returned by a subclass, means this agent uses no 14-character part,
        ' so the field is not required.
        If "" = f_Get自社情報_汎用_顧客番号14桁_名称() Then Return True
        If "" = mデータ_Cash_自社情報.集金代行会社_汎用_顧客番号上14桁 Then
            MsgBox("【汎用】" & f_Get自社情報_汎用_顧客番号14桁_名称() & "を入力してください。")
            Return False
        End If
        ' The part must be exactly 14 characters, because the customer number reserves exactly 14
        ' positions for it.
        If 14 <> Len(mデータ_Cash_自社情報.集金代行会社_汎用_顧客番号上14桁) Then
            MsgBox("【汎用】" & f_Get自社情報_汎用_顧客番号14桁_名称() & "は全桁を入力してください。")
            Return False
        End If
        Return MyBase.f_IsDataOK_自社情報_汎用_顧客番号14桁()
    End Function
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            ' Both transfer days are 0, so no fixed transfer day is reported.
            Return 0
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 0
        End Get
    End Property
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        ' The message lists the three extra settings. The third item uses the current label, so it
        ' follows subclass overrides.
        MsgBox("委託者コードは10桁固定です。" & vbCr & vbCr & "また、下記の項目も設定してください。" & vbCr & vbCr & "　1.【汎用】コード区分" & vbCr & "　2.【汎用】新規コード" & vbCr & "　3.【汎用】" & f_Get自社情報_汎用_顧客番号14桁_名称() & "")
    End Sub
#End Region
#Region "追加項目"
    '=============================================
    '集金代行会社確認項目記録位置
    '=============================================
#End Region
#Region "ヘッダ内容の変更"
    '(コード区分)
    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            ' The code classification comes directly from the company information value chosen on
            ' entry.
            Return mデータ_Cash_自社情報.集金代行会社_汎用_コード区分
        End Get
    End Property
    '(委託者番号)
    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' The code is first fitted to 10 characters with blank fill and then to the header
            ' field width.
            Return "" & f_Left(f_Left(mデータ_Cash_自社情報.委託者コード, 10, " "), Len(mF04H_委託者コード), " ") & ""
        End Get
    End Property
#End Region
#Region "データレコード内容の変更"
    '(新規コード)
    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return mデータ_Cash_自社情報.集金代行会社_汎用_新規コード
        End Get
    End Property
    '(顧客番号)
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' The 14-character part is followed by characters 3 to 8 of the user key, which skips
            ' its two-character prefix. For example, "ABCDEFGHIJKLMN" with key "KY001234" gives
            ' "ABCDEFGHIJKLMN001234".
            Return "" & f_Right(mデータ_Cash_自社情報.集金代行会社_汎用_顧客番号上14桁, 14, " ") & f_Right(Mid(mデータ_Cash_利用者情報.PK_Key, 3, 6), 6, "0")
        End Get
    End Property
#End Region
#Region "消込対応"
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            ' No format check is made before extraction, so every number goes on to key
            ' extraction.
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            ' The user key is rebuilt as "KY" plus the last six characters, which mirrors how the
            ' number was built.
            Return "KY" & f_Right(mF26D_顧客番号, 6, " ")
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            ' Both edition checks return False: the customer number contains no edition, so
            ' neither edition can be detected from it.
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs施設版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            Return False
        End Get
    End Property
#End Region
#Region "デフォルトファイル名"
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            With mデータ_Cash_自社情報
                ' An empty name, or one that is only ".txt" in any case, is replaced by the
                ' transfer date as YYYYMMDD plus ".txt".
                If "" = .引落しファイル名 OrElse _
                    ".txt" = LCase(.引落しファイル名) Then
                    Return "" & fc.d日付関係.__西暦YYYYMMDD_内部用(mデータ_振替年月日_YYYYMMDD) & ".txt"
                End If
                Return .引落しファイル名
            End With
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            ' "*.txt" is used as the default file filter when the reconciliation file is chosen.
            Return "*.txt"
        End Get
    End Property
#End Region
    Public Overrides ReadOnly Property _pIs自社情報_振替結果出力用Textファイル入力域を表示する() As Boolean
        Get
            With Me
                Dim W As Boolean
                ' The base value is read but not used, and True is always returned, so the
                ' result-file input area is shown for this agent.
                W = MyBase._pIs自社情報_振替結果出力用Textファイル入力域を表示する
                Return True
            End With
        End Get
    End Property
#Region "振替結果"
    Public Overrides ReadOnly Property _p振替結果エラー_メッセージ変更(ByVal i振替結果 As en振替結果) As String
        Get
            Dim w As String
            With Me

                w = MyBase._p振替結果エラー_メッセージ変更(i振替結果)
                ' The listed results keep the message from the base class. Any other result is
                ' reported with the generic text "エラーあり".
                Select Case i振替結果
                    Case _
                        en振替結果.不明, _
                        en振替結果.振替済み, _
                        en振替結果.口座振替_引落し金額不一致, _
                        en振替結果.消込不能, _
                        en振替結果.資金不足, _
                        en振替結果.預金取引なし, _
                        en振替結果.預金者都合による振替停止, _
                        en振替結果.預金口座振替依頼書なし, _
                        en振替結果.委託者都合による振替停止, _
                        en振替結果.その他
                        Return w
                    Case Else
                        Return "エラーあり"
                End Select

            End With

        End Get
    End Property
    Public Overrides Function f_Verify振替結果出力用Textファイル名(ByVal iファイル名 As String) As Boolean
        ' An empty name passes. Otherwise only the file name without its directory is measured,
        ' and ".txt" is added first when the name has no dot.
        If "" = iファイル名 Then Return True
        If 0 < InStrRev(iファイル名, "\") Then iファイル名 = Mid(iファイル名, InStrRev(iファイル名, "\") + 1)
        If 0 = InStrRev(iファイル名, ".") Then iファイル名 = iファイル名 & ".txt"
        ' The limit is in bytes, not characters. For example, "C:\out\RESULT" becomes
        ' "RESULT.txt", which is 10 bytes and passes.
        If 20 < fc.s文字関係.ByteLengthFromString(iファイル名) Then
            MsgBox("ファイル名は『.txt』を含め20バイト以内で指定してください。 (" & fc.s文字関係.ByteLengthFromString(iファイル名) & " バイト)")
            Return False
        End If
        Return True

    End Function
#End Region

End Class

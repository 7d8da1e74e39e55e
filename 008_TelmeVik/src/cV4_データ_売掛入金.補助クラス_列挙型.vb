' Defines helper types for the receivables/payment data class: a nested error-check object that
' walks the fixed-width fields of one text record, a shared field validator driven by a check-kind
' enum, and enums for payment method, record state and processing-log codes. The check object
' keeps a cursor of row, column, 1-based character position and field length. s_チェック開始 must set
' that cursor before any field read or advance, or Mid works on an empty record. OK and NG then
' stamp the result onto the same object and return it, so a caller can return the outcome in one
' expression.
Option Explicit On
Option Strict On

Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Text  '// StringBuilder()

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

    ''' <summary>
    ''' Pairs an inherited cached-user entry with a reference to one receivable/payment record
    ''' instance.
    ''' </summary>
    Private Class cソート用_売掛入金データ_利用者キャッシュを継承
        Inherits cCashRiyosya
        Public 売掛入金データ As cV4_データ_売掛入金
    End Class


    ''' <summary>
    ''' ■１行を解析してDataTable形式、オブジェクト形式に変換した結果、エラー行などの情報を保持する構造体
    ''' </summary>
    Public Class c集金代行業者_エラーチェック情報
        ''' <summary>
        ''' Result fields, written only by OK and NG; after OK the row and column are -1 and the
        ''' previous message is left as it was.
        ''' </summary>
        Public isチェックOK As Boolean
        Public エラー_行番号 As Int32
        Public エラー_列番号 As Int32
        Public エラーメッセージ As String

        ''' <summary>
        ''' Cursor state: the position is 1-based for Mid, and the column number counts fields, not
        ''' characters.
        ''' </summary>
        Private mレコード区分 As String
        Private mレコード As String
        Private mレコード行番号 As Int32
        Private mレコード列番号 As Int32
        Private mレコードカラム位置 As Int32
        Private mレコードカラム長 As Int32

        ''' <summary>
        ''' Builds a one-line summary; failures add zero-padded row and column, e.g. "チェック：【×】 行:03
        ''' 列:05 ＞" followed by the message.
        ''' </summary>
        Public Function ToString() As String
            Dim バッファ As String = ""

            バッファ += "チェック：" & CStr(IIf(isチェックOK, "【●】", "【×】"))
            If isチェックOK = False Then
                バッファ += " 行:" & Format(エラー_行番号, "00") & " 列:" & Format(エラー_列番号, "00") & " ＞" & エラーメッセージ
            End If
            Return バッファ
        End Function
        ''' <summary>
        ''' Loads the record and the first field's position and length; call this before f_Getフィールド値
        ''' or f_Forward次のフィールドへ.
        ''' </summary>
        Public Sub s_チェック開始(ByVal iレコード区分 As String, ByVal iレコード As String, ByVal i行番号 As Int32, ByVal i開始_列番号 As Int32, ByVal i開始_カラム位置 As Int32, ByVal i開始_カラム長 As Int32)
            mレコード区分 = iレコード区分
            mレコード = iレコード
            mレコード行番号 = i行番号
            mレコード列番号 = i開始_列番号
            mレコードカラム位置 = i開始_カラム位置
            mレコードカラム長 = i開始_カラム長
        End Sub

        ''' <summary>
        ''' With the default argument it returns the current field, e.g. position 1 and length 4
        ''' give the first four characters. With True it returns everything after the current field,
        ''' treated as trailing filler. Position 100 with length 20 reads from character 120 onward,
        ''' while length 21 gives 121, which is past 120, so it returns "".
        ''' </summary>
        Public Function f_Getフィールド値(Optional ByVal is次カラムは120バイト目までの余白 As Boolean = False) As String
            If is次カラムは120バイト目までの余白 Then
                Dim 次の行頭位置 As Int32 = mレコードカラム位置 + mレコードカラム長
                If 120 < 次の行頭位置 Then
                    Return ""
                Else
                    Return Mid(mレコード, 次の行頭位置)
                End If
            Else
                Return Mid(mレコード, mレコードカラム位置, mレコードカラム長)
            End If
        End Function

        ''' <summary>
        ''' Moves the cursor past the current field and sizes the next one. For example, position 1
        ''' and length 1 followed by a call with 4 gives position 2, length 4 and one more column,
        ''' and the call returns 4.
        ''' </summary>
        Public Function f_Forward次のフィールドへ(ByVal i次のフィールドの長さ As Int32) As Int32
            mレコードカラム位置 = mレコードカラム位置 + mレコードカラム長
            mレコード列番号 += 1
            mレコードカラム長 = i次のフィールドの長さ

            Return mレコードカラム長
        End Function

        Public Function OK() As c集金代行業者_エラーチェック情報
            isチェックOK = True
            エラー_行番号 = -1
            エラー_列番号 = -1

            Return Me
        End Function
        ''' <summary>
        ''' Copies the cursor's row and column into the result and builds "{row}行目：{kind}{message}";
        ''' the dialog is shown unless the caller passes False.
        ''' </summary>
        Public Function NG(ByVal iメッセージ As String, Optional ByVal isメッセージ表示 As Boolean = True) As c集金代行業者_エラーチェック情報
            isチェックOK = False
            エラー_行番号 = mレコード行番号
            エラー_列番号 = mレコード列番号
            エラーメッセージ = String.Format("{0}行目：{1}{2}", エラー_行番号, mレコード区分, iメッセージ)

            If isメッセージ表示 Then MsgBox(エラーメッセージ, MsgBoxStyle.Exclamation)

            Return Me
        End Function
    End Class

    ''' <summary>
    ''' Checks one field value against the chosen kind through a chain of independent Ifs; any kind
    ''' not matched falls through to True. The kinds that call into i集金代行業者 need a non-Nothing
    ''' agent, because the parameter defaults to Nothing.
    ''' </summary>
    Private Shared Function is項目チェックOK(ByVal value As String, ByVal i文字数 As Int32, _
                                        ByVal iチェック内容 As c集金代行業者_0基本.en項目チェック, _
                                        Optional ByVal i集金代行業者 As c集金代行業者_0基本 = Nothing) As Boolean

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.チェックしない Then
            Return True
        End If

        '// 集金代行業者コード_新 / 委託者コード_新 / 顧客番号 / 委託者コード_旧 /集金代行業者固有の顧客番号 
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.汎用_集金代行業者_コード区分_自社情報より Then
            Return i集金代行業者.f_コード区分Check_自社情報の汎用_コード区分と完全一致(value)
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.汎用_集金代行業者_新規コード_自社情報より Then
            Return i集金代行業者.f_新規コードCheck_自社情報の汎用_新規コードと完全一致(value)
        End If

        ' Matches every check kind whose name contains "委託者コード_" within its first ten characters;
        ' a blank value fails before the agent-specific check runs.
        If 0 < InStr(Mid$(iチェック内容.ToString, 1, 10), "委託者コード_") Then
            If "" = Trim(value) Then
                Return False
            Else
                Return i集金代行業者.f_委託者コードCheck_集金代行業者別(value)
            End If
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.集金代行業者固有の顧客番号 Then
            Return i集金代行業者.f_顧客番号Check_集金代行業者別(value)
        End If

        ' Needs digits only and exactly i文字数 characters, so "123" passes for length 3 but fails
        ' for length 4.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.全て数字のみOK Then
            If fc.s文字関係.Is全部数字(value) AndAlso i文字数 = Len(value) Then
                Return True
            Else
                Return False
            End If
        End If
        ' Needs exactly i文字数 zeros, e.g. "000" for length 3; "00" fails.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.数字の0のみOK Then
            If i文字数 = Len(value) Then
                If fc.s文字関係.RepeatString(Len(value), "0") = value Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End If


        If iチェック内容 = c集金代行業者_0基本.en項目チェック.ゆうちょ銀行コード_9900 Then
            If "9900" = value Then
                Return True
            Else
                Return False
            End If
        End If
        ' Only this literal comparison trims the value; the bank code and the single-digit checks
        ' compare exactly, so " 1" fails.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.ゆうちょ銀行名カナ_ﾕｳﾁﾖｷﾞﾝｺｳ Then
            If "ﾕｳﾁﾖｷﾞﾝｺｳ" = Trim(value) Then
                Return True
            Else
                Return False
            End If
        End If

        If iチェック内容 = c集金代行業者_0基本.en項目チェック.数字の1のみOK Then
            If "1" = value Then
                Return True
            Else
                Return False
            End If
        End If
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.数字の2のみOK Then
            If "2" = value Then
                Return True
            Else
                Return False
            End If
        End If
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.数字の1または2のみOK Then
            If "1" = value OrElse "2" = value Then
                Return True
            Else
                Return False
            End If
        End If

        ' Needs exactly i文字数 spaces; an empty value passes only when i文字数 is 0.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.空白のみOK Then
            If fc.s文字関係.RepeatString(Len(value), " ") = value AndAlso i文字数 = Len(value) Then
                Return True
            Else
                Return False
            End If
        End If

        ' Needs a non-blank value of exact length in which f_Find全銀フォーマット上での無効な文字 reports 0,
        ' meaning no disallowed character.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.使用可能文字ならOK Then
            If ("" <> Trim(value) AndAlso i文字数 = Len(value)) Then
                If 0 = c集金代行業者_0基本.f_Find全銀フォーマット上での無効な文字(value) Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End If

        ' A blank value passes at any length; anything else needs exact length and no disallowed
        ' character.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.空白または使用可能文字ならOK Then
            If "" = Trim(value) Then
                Return True
            Else
                If i文字数 = Len(value) Then
                    If 0 = c集金代行業者_0基本.f_Find全銀フォーマット上での無効な文字(value) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
        End If
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.空白以外OK Then
            If "" <> Trim(value) AndAlso i文字数 = Len(value) Then
                Return True
            Else
                Return False
            End If
        End If

        ' Length is enforced only for the all-space case; a value of all digits passes at any
        ' length.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.空白または数字ならOK Then
            If fc.s文字関係.RepeatString(Len(value), " ") = value AndAlso i文字数 = Len(value) Then
                Return True
            Else
                If fc.s文字関係.Is全部数字(value) Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If

        ' "0012" passes for length 4, but "0000" fails because it converts to 0.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.全て数字かつゼロ以外OK Then
            If fc.s文字関係.Is全部数字(value) AndAlso i文字数 = Len(value) Then
                If 0 = fc.ToInt(value, False) Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        End If

        ' The agent's flag flips the rule: when it is set, a fully blank field fails and anything
        ' else passes; otherwise only a fully blank field passes.
        If iチェック内容 = c集金代行業者_0基本.en項目チェック.振替結果_出力時は空白のみOK_入力時は空白NG Then
            If i集金代行業者.mIs消込みTextとしての項目チェック Then
                If fc.s文字関係.RepeatString(Len(value), " ") = value AndAlso i文字数 = Len(value) Then
                    Return False
                Else
                    Return True
                End If
            Else
                If fc.s文字関係.RepeatString(Len(value), " ") = value AndAlso i文字数 = Len(value) Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If

        Return True
    End Function


    ''' <summary>
    ''' 元請け別・事業所別・作成年月別の年額レポートで印刷するデータの範囲を選択
    ''' </summary>
    Public Enum en年額レポート_印刷タイプ
        全事業所
        全利用者
        指定利用者
    End Enum

    Public Enum en支払い方法
        無指定 = 0

        現金集金 = 1

        指定口座振込 = 2

        '// この値を登録している「利用者_基本情報」読み込み時には、「利用者_集金情報」も作成
        '//    「利用者_集金情報」の属している（所属していた）集金代行業者から
        '//      委託者コードをキーにして、集金代行業者_委託者固有情報から
        '//        顧客番号を設定する
        口座自動引落 = 3

        その他 = 4
    End Enum

    ''' <summary>
    ''' -1 marks an unknown state; 0 to 4 follow the record from creation through output and
    ''' clearing.
    ''' </summary>
    Public Enum en状態
        不明 = -1
        利用者請求書から作成済み = 0
        売掛入金管理画面で変更 = 1      '// 売掛入金レコードを直接編集した場合
        振替依頼情報出力済み = 2             '// XX代行サービス株式会社へ振替依頼情報ファイル出力済み
        振替依頼情報消し込み済みから出力済みへ変更 = 3
        振替依頼情報消し込み済み = 4
    End Enum


    ''' <summary>
    ''' 0 means no error; the other values name the reason a record was logged during payment
    ''' clearing.
    ''' </summary>
    Public Enum en売掛入金処理ログ
        エラーなし = 0

        '// 振替データを出力済みです
        振替データ出力済み = 1

        '// 予定の引落し金額よりも実際に引落された金額の方が大きい
        予定の引落し金額よりも実際に引落された金額の方が大きい = 2

        '// 委託者コード、事業所ID、利用者ID、予定引落し年月日が一致したがその他の情報が不一致
        引当てで顧客番号が一致したがその他の情報が不一致 = 3

        '// 複数回の引落し処理です
        複数回の引落し処理です = 4

        '// 後方引当て処理で金額が不一致の場合
        金額不一致 = 5

        消込不能 = 6

    End Enum

End Class

' Names the scheduling, results, facility and master tables used elsewhere, and builds SQL
' WHERE-clause fragments as strings. Each key builder returns one parenthesised test. It uses = or
' <> by isNot条件, and an empty string, 0 or null date switches it to an Is Null / Is Not Null test.
' String values go through SQL_文字列値 to double single quotes, while integers and formatted dates
' are quoted directly. Further builders cover Between ranges, a two-comparison form with a literal
' NULL option, period overlap, and matching a datetime column on its year-month-day or year-month.
Imports System.Data.SqlClient


Module mV4_Ado

   Public Const TBL_提供票_月間_試算 As String = "Z_予定管理_提供票_月間_試算"
   Public Const TBL_提供票_月間 As String = "Z_予定管理_提供票_月間"

   Public Const TBL_メイン_試算 As String = "Z_予定管理_月間個人予定_月単位_試算" '従来のみ
   Public Const TBL_メイン_予定 As String = "Z_予定管理_月間個人予定_月単位_予定"
   Public Const TBL_メイン_実績 As String = "Z_予定管理_月間個人予定_月単位_実績"
   Public Const TBL_単位数管理_試算 As String = "Z_実績管理_単位数管理_試算"
   Public Const TBL_単位数管理_予定 As String = "Z_実績管理_単位数管理_予定"
   Public Const TBL_単位数管理_実績 As String = "Z_実績管理_単位数管理_実績"
   Public Const TBL_担当職員_実績 As String = "Z_日常業務_担当職員_実績"
   Public Const TBL_担当者_スケジュールリング As String = "Z_日常業務_担当者_スケジュールリング"
   Public Const TBL_簡易メール情報 As String = "T_日常業務_簡易メール情報"
   Public Const TBL_簡易メールグループ As String = "T_日常業務_簡易メールグループ"
   Public Const TBL_部屋情報 As String = "登録_部屋情報TBL"
   Public Const TBL_NewType_部屋情報 As String = "M_登録情報_部屋"
   Public Const TBL_予約情報 As String = "T_入居管理_入居期間管理_部屋予約情報"
   Public Const TBL_施設_外出外泊情報 As String = "T_日常業務_外出外泊"
   Public Const TBL_施設_問合せ As String = "T_入居管理_問合せ"
   Public Const TBL_施設_利用申込み As String = "Z_居住管理_利用申込み"
   Public Const TBL_施設_判定会前_職務別意見 As String = "Z_居住管理_判定会前_職務別意見"
   Public Const TBL_施設_判定会議事録 As String = "Z_居住管理_判定会議事録"
   Public Const TBL_Z_健康管理_食事管理情報 As String = "Z_健康管理_食事管理情報"
   Public Const TBL_施設_食事摂取 As String = "T_日常業務_食事摂取記録"
   Public Const TBL_施設_バイタル記録 As String = "T_日常業務_バイタル"
   Public Const TBL_施設_苦情処理 As String = "Z_日常業務_苦情処理"
   Public Const TBL_福祉用具貸与マスター As String = "M_登録情報_福祉用具"
   Public Const TBL_有料サービス情報 As String = "M_登録情報_居住サービス"
   Public Const TBL_有料サービス_割当て As String = "T_実績管理_居住サービス割当"
   Public Const TBL_施設_時間割 As String = "Z_サービス計画_居宅_時間割"

   ''' <summary>
   ''' 文字列リテラル内の単一引用符を二重化する
   ''' </summary>
   Private Function SQL_文字列値(ByVal iVal As String) As String
      ' A Nothing value is returned unchanged; String.Format then renders it as empty text inside
      ' the quotes.
      If iVal Is Nothing Then Return iVal
      Return iVal.Replace("'", "''")
   End Function
#Region "V4_変換_テーブル属性"

   ''' <summary>
   ''' [更新キー]
   ''' </summary>
   Public Function SQL_検索_更新キー(ByVal iKeyVal As String, _
                       Optional ByVal isNot条件 As Boolean = False) As String
      ' In VB, Nothing compares equal to "", so a Nothing key also takes the null-test branch
      ' here.
      If "" = iKeyVal Then
         If isNot条件 Then Return "([更新キー] Is Not Null)"
         Return "([更新キー] Is Null)"
      End If
      ' For example "a'b" gives "([更新キー] = 'a''b')", and with isNot条件 True the operator becomes
      ' "<>".
      Return String.Format("([更新キー] {1} '{0}')", SQL_文字列値(iKeyVal), IIf(isNot条件, "<>", "="))
   End Function
   ''' <summary>
   ''' [FK_メイン]
   ''' </summary>
   Public Function SQL_検索_FK_メイン(ByVal iKeyVal As String, _
                     Optional ByVal isNot条件 As Boolean = False) As String
      If "" = iKeyVal Then
         If isNot条件 Then Return "([FK_メイン] Is Not Null)"
         Return "([FK_メイン] Is Null)"
      End If
      Return String.Format("([FK_メイン] {1} '{0}')", SQL_文字列値(iKeyVal), IIf(isNot条件, "<>", "="))
   End Function
   ''' <summary>
   ''' [FK_利用者]
   ''' </summary>
   Public Function SQL_検索_FK_利用者(ByVal iKeyVal As String, _
                       Optional ByVal isNot条件 As Boolean = False) As String
      ' Unlike 更新キー and FK_メイン, an empty key here with isNot条件 False yields Is Not Null, matching
      ' every row that has a user.
      If "" = iKeyVal Then
         If isNot条件 Then Return "([FK_利用者] Is Null)"
         Return "([FK_利用者] Is Not Null)"
      End If
      Return String.Format("([FK_利用者] {1} '{0}')", SQL_文字列値(iKeyVal), IIf(isNot条件, "<>", "="))
   End Function

   ''' <summary>
   ''' [FK_サービス事業所]
   ''' </summary>
   Public Function SQL_検索_FK_事業所(ByVal iKeyVal As String, _
                       Optional ByVal isNot条件 As Boolean = False) As String
      ' The null branches follow the same inverted pattern as FK_利用者.
      If "" = iKeyVal Then
         If isNot条件 Then Return "([FK_事業所] Is Null)"
         Return "([FK_事業所] Is Not Null)"
      End If
      Return String.Format("([FK_事業所] {1} '{0}')", SQL_文字列値(iKeyVal), IIf(isNot条件, "<>", "="))
   End Function

   ''' <summary>
   ''' [サービス種類]
   ''' </summary>
   Public Function SQL_検索_サービス種類コード(ByVal iKeyVal As Integer, _
                       Optional ByVal isNot条件 As Boolean = False) As String
      If 0 = iKeyVal Then
         If isNot条件 Then Return "([サービス種類] Is Null)"
         Return "([サービス種類] Is Not Null)"
      End If
      ' Only the first two characters are compared, e.g. 13 gives "(SubString([サービス種類], 1, 2) =
      ' '13')".
      Return String.Format("(SubString([サービス種類], 1, 2) {1} '{0}')", iKeyVal, IIf(isNot条件, "<>", "="))
   End Function
   ''' <summary>
   ''' [対象年月]
   ''' </summary>
   Public Function SQL_検索_対象年月(ByVal iIntVal As Integer, _
                    Optional ByVal isNot条件 As Boolean = False) As String
      If 0 = iIntVal Then
         If isNot条件 Then Return "([対象年月] Is Null)"
         Return "([対象年月] Is Not Null)"
      End If
      ' For example 202404 gives "([対象年月] = '202404')".
      Return String.Format("([対象年月] {1} '{0}')", iIntVal, IIf(isNot条件, "<>", "="))
   End Function

   Public Function SQL_検索_対象年月(ByVal iDateVal As Date, _
                     Optional ByVal isNot条件 As Boolean = False) As String
      If isNullDate(iDateVal) Then
         If isNot条件 Then Return "([対象年月] Is Null)"
         Return "([対象年月] Is Not Null)"
      End If
      ' The date is first reduced to a year-month integer, so any day within the month gives the
      ' same condition.
      Return String.Format("([対象年月] {1} '{0}')", fc.d日付関係.西暦YM_Int(iDateVal), IIf(isNot条件, "<>", "="))
   End Function


   ''' <summary>
   ''' 任意のフィールド
   ''' </summary>
   Public Function SQL_検索_任意のキー(ByVal iフィールド名 As String, _
                    ByVal iKey As String, _
                      Optional ByVal isNot条件 As Boolean = False) As String
      ' There is no null branch: an empty key produces a comparison with ''.
      Return String.Format("([{0}] {2} '{1}')", iフィールド名, SQL_文字列値(iKey), IIf(isNot条件, "<>", "="))


   End Function
   ''' <summary>
   ''' 任意のキー(Between結合)
   ''' </summary>
   Public Function SQL_検索_任意のキー_Between(ByVal iフィールド名 As String, _
                                       ByVal iKey1 As String, ByVal iKey2 As String) As String
      ' Both bounds are inclusive and compared as quoted strings.
      Return String.Format("([{0}] Between '{1}' And '{2}')", iフィールド名, SQL_文字列値(iKey1), SQL_文字列値(iKey2))
   End Function
   ''' <summary>
   ''' 任意のフィールド
   ''' </summary>
   Public Function SQL_検索_任意のキー_And結合(ByVal iフィールド名1 As String, _
                                       ByVal iKey1 As String, _
                      ByVal iフィールド名2 As String, _
                      ByVal iKey2 As String) As String
      Return String.Format("([{0}] = '{1}' And [{2}] = '{3}')", iフィールド名1, SQL_文字列値(iKey1), iフィールド名2, SQL_文字列値(iKey2))

   End Function
#End Region

#Region "任意の2つのフィールドSQL文変換"


   ''' <summary>
   ''' 任意のフィールド
   ''' </summary>
   Public Function SQL_検索_任意のキー(ByVal iフィールド名1 As String, _
                             ByVal i等号1 As String, _
                             ByVal i値1 As String, _
                             Optional ByVal i結合条件 As String = "", _
                       Optional ByVal iフィールド名2 As String = "", _
                       Optional ByVal i等号2 As String = "", _
                       Optional ByVal i値2 As String = "") As String


      Dim V1 As String = i値1
      Dim v2 As String = i値2
      ' A value of "NULL" in any letter case is left unquoted, so ("更新キー", "Is", "null") gives
      ' "([更新キー] Is null)"; any other value is escaped and quoted.
      If "NULL" <> UCase(V1) Then V1 = "'" & SQL_文字列値(V1) & "'"
      If "NULL" <> UCase(v2) Then v2 = "'" & SQL_文字列値(v2) & "'"

      ' Without a conjunction only the first comparison is built and the second field's arguments
      ' are ignored.
      If "" = i結合条件 Then
         Return String.Format("([{0}] {1} {2})", iフィールド名1, Trim(i等号1), V1)
      End If
      ' For example ("A", "=", "1", "And", "B", "<>", "2") gives "(([A] = '1') And ([B] <> '2'))".
      Return String.Format("(([{0}] {1} {2}) {3} ([{4}] {5} {6}))", _
                      iフィールド名1, Trim(i等号1), V1, _
                      Trim(i結合条件), _
                      iフィールド名2, Trim(i等号2), v2)


   End Function

#End Region

#Region "Between/年月日の条件式"
   ''' <summary>
   ''' 両方の範囲内のものを抽出
   ''' </summary>
   Public Function SQL_検索_任意のキー_両方の範囲内(ByVal iフィールド名_開始日時 As String, _
                       ByVal iフィールド名_終了日時 As String, _
                      ByVal i開始日時 As Date, _
                      ByVal i終了日時 As Date, Optional ByVal is日付のみ指定 As Boolean = True) As String
      Dim f1 As String = fc.d日付関係.西暦YMD(i開始日時)
      ' In date-only mode the end becomes 23:59:59 of the end day, so the whole last day falls
      ' inside the range; the string is converted to a Date.
      Dim f2 As Date = fc.d日付関係.西暦YMD(i終了日時) & " 23:59:59"
      If False = is日付のみ指定 Then
         ' With is日付のみ指定 False both bounds keep their time of day, and the end string is converted
         ' back to a Date.
         f1 = fc.d日付関係.西暦YMDHM(i開始日時)
         f2 = fc.d日付関係.西暦YMDHM(i終了日時)
      End If
      ' A row matches if its start lies in the range, its end lies in the range, or the range
      ' start lies within its own period, which covers rows spanning the whole range.
      Return String.Format( _
      "(([{0}] Between '{2}' And '{3}') Or ([{1}] Between '{2}' And '{3}') Or ('{2}' Between [{0}] And [{1}]))", _
         iフィールド名_開始日時, iフィールド名_終了日時, _
          f1, fc.d日付関係.西暦YMDHM(f2))


   End Function

   ''' <summary>
   ''' 年月日のみを取り出すときの検索方法
   ''' </summary>
   Public Function SQL_検索_日時を年月日で絞込み(ByVal iフィールド名 As String, _
                                         ByVal i年月日 As Date) As String
      ' CONVERT style 112 gives yyyymmdd, so the first 8 characters are the date part compared
      ' against the formatted argument.
      Return String.Format("SUBSTRING(CONVERT(varchar, [{0}], 112), 1, 8) = '{1}'", _
                  iフィールド名, fc.d日付関係.__西暦YYYYMMDD_内部用(i年月日))
   End Function
   Public Function SQL_検索_日時を年月YYYYMMで絞込み(ByVal iフィールド名 As String, _
                                               ByVal i年月YYYYMM_Int As Integer) As String
      ' The first 6 characters of the style 112 text are yyyymm, e.g. a value of 202404 matches
      ' every time in April 2024.
      Return String.Format("SUBSTRING(CONVERT(varchar, [{0}], 112), 1, 6) = '{1}'", _
         iフィールド名, CStr(i年月YYYYMM_Int))
   End Function
#End Region

End Module

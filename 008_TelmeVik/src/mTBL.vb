''' <summary>
''' Holds bracketed column names and builds WHERE-clause fragments for the target year-month, the
''' service start date-time and the first two characters of the service type column, returned as
''' text for callers to join into SQL.
''' </summary>
Module mTBL
   Public Const 更新キー As String = "[更新キー]"
   Public Const FK_利用者 As String = "[FK_利用者]"
   Public Const PK_利用者 As String = "[PK_利用者]"
   Public Const FK_事業所 As String = "[FK_サービス事業所]"
   Public Const 対象年月 As String = "[対象年月]"
   Public Const サービス種類 As String = "[対象_サービス種類]"


   ''' <summary>
   ''' 対象年月(YYYYMM)指定条件
   ''' </summary>
   Public Function 対象年月Between(ByVal fromYM_int As Integer, ByVal toYM_int As Integer) As String
      ' The integers are quoted as strings, e.g. 202404 and 202406 give "([対象年月] Between '202404'
      ' And '202406')".
      Const msg As String = "([対象年月] Between '{0}' And '{1}')"
      Return String.Format(msg, fromYM_int, toYM_int)
   End Function
   ''' <summary>
   ''' [サービス開始]フィールドに対する抽出条件
   ''' </summary>
   Public Function サービス開始日時Between(ByVal fromYMD_date As Date, ByVal toYMD_date As Date) As String
      Dim toYMD_dateM As Date = toYMD_date
      ' A null end date is replaced with the last moment of the start date's month, so one month
      ' is searched.
      If isNullDate(toYMD_dateM) Then toYMD_dateM = fc.d日付関係.月末_最終時間(fromYMD_date)
      Const msg As String = "([サービス開始日時] Between '{0}' And '{1}')"
      Return String.Format(msg, fc.d日付関係.西暦YMD(fromYMD_date), fc.d日付関係.西暦YMDHM(toYMD_dateM))

   End Function

   ''' <summary>
   ''' サービス種類SubString関数での条件文を返す
   ''' </summary>
   Public Function サービス種類SubString(ByVal iサービス種類 As Integer, _
                                    Optional ByVal isEqual As Boolean = True) As String
      Dim sql As String = "Substring([対象_サービス種類], 1, 2)"
      ' With a type of 0 only the bare Substring expression is returned, with no comparison, so
      ' the caller must supply one.
      If iサービス種類 = 0 Then Return sql
      ' For example 11 with isEqual False gives "Substring([対象_サービス種類], 1, 2) <> '11'".
      Return sql & IIf(isEqual, " = ", " <> ") & "'" & iサービス種類 & "'"

   End Function

End Module

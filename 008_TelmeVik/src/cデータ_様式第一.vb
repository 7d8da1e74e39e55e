' Collects one billing month's counts and amounts in a two-dimensional integer grid and turns
' selected rows of that grid into quoted CSV records. Add puts a value into one cell and into the
' same column of one of four fixed total rows, so the totals build up as detail rows are filled.
' MakeCSV_様式第一データ reads the grid held by the billing object it is passed, along with that object's
' month and office number, and writes one record for each row whose count is positive. Edit数値 is a
' separate formatting helper that shows zero as blank.
Option Strict On

Public Class cデータ_様式第一

  Public 請求対象年月 As DateTime
  Public 事業所番号, 事業所名称, 所在地_郵便番号 As String
  Public 所在地, 連絡先_電話番号 As String
  ''' <summary>
  ''' Bounds (25, 6) give 26 rows by 7 columns, indexed by the enum row and column values. Column 0
  ''' holds the count that MakeCSV_様式第一データ checks to decide whether a row is written, and columns 1
  ''' to 5 feed its amount fields.
  ''' </summary>
  Public 件数や金額(25, 6) As Integer

  ''' <summary>
  ''' Adds the value to the named cell and to the same column of one total row. The two 保険請求 service
  ''' rows roll into row 2, the 特定入所者 insurance row into row 22, the 特定入所者 public 12 row into row
  ''' 24, and every other row into row 20. For example, adding 500 to 保険請求_サービス提供 raises both that
  ''' cell and row 2 of the same column by 500. A negative value lowers both.
  ''' </summary>
  Sub Add(ByVal i行_名 As en.様式第一_行, ByVal i列_名 As en.様式第一_列, ByVal i件数または金額 As Integer)
    件数や金額(i行_名, i列_名) = CInt(件数や金額(i行_名, i列_名) + i件数または金額)
    If i行_名 = en.様式第一_行.保険請求_サービス提供 OrElse i行_名 = en.様式第一_行.保険請求_居宅介護支援 Then
      件数や金額(2, i列_名) = CInt(件数や金額(2, i列_名) + i件数または金額)
    ElseIf i行_名 = en.様式第一_行.特定入所者_保険請求_サービス提供 Then
      件数や金額(22, i列_名) = CInt(件数や金額(22, i列_名) + i件数または金額)
    ElseIf i行_名 = en.様式第一_行.特定入所者_公費請求_12_生保_サービス提供 Then
      件数や金額(24, i列_名) = CInt(件数や金額(24, i列_名) + i件数または金額)
    Else
      件数や金額(20, i列_名) = CInt(件数や金額(20, i列_名) + i件数または金額)
    End If
  End Sub

  ''' <summary>
  ''' Formats with the given pattern but returns an empty string for zero, so a zero count or amount
  ''' prints as blank. For example, 0 with "#,##0" gives "", while 1234 gives "1,234".
  ''' </summary>
  Public Shared Function Edit数値(ByVal i数値 As Integer, ByVal iフォーマット As String) As String
    Dim s結果 As String = Format(i数値, iフォーマット)
    If 0 = i数値 Then s結果 = ""
    Return s結果
  End Function

  ''' <summary>様式第一データのCSVデータを作成する</summary>
  Public Shared Sub MakeCSV_様式第一データ(ByVal i国保連_データ As cデータ_請求_国保連, ByRef o出力リスト As List(Of String))
    ' Every record starts with this type code, and s is the empty string used for fields left
    ' blank.
    Dim aレコード種別 As String = "7111"
    Dim s As String = ""
    ' Has eighteen placeholders, each wrapped in double quotes, so a blank field still comes out
    ' as "" and every record has the same 18 columns.
    Dim cサービス As String = """{0}"",""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"",""{7}"",""{8}"",""{9}"",""{10}"",""{11}"",""{12}"",""{13}"",""{14}"",""{15}"",""{16}"",""{17}"""
    ' The grid is read from the passed object's 様式第一, not from this instance, and the month and
    ' office number also come from the passed object.
    With i国保連_データ.様式第一

      ' Row 0 is written only when its count is positive. The count is padded to 6 digits (42
      ' becomes "000042"), column 1 to 11 digits, and columns 2 to 5 to 12 digits. Fields 4 to 6
      ' are the fixed codes "1", "00", "01", and the trailing fields are fixed zero strings except
      ' for one blank.
      If (.件数や金額(0, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "1", "00", "01", Format(.件数や金額(0, 0), "000000"), Format(.件数や金額(0, 1), "00000000000"), Format(.件数や金額(0, 2), "000000000000"), Format(.件数や金額(0, 3), "000000000000"), Format(.件数や金額(0, 4), "000000000000"), Format(.件数や金額(0, 5), "000000000000"), "000000", s, "000000000000", "000000000000", "000000000000", "000000000000"))
      ' Row 1 shares the codes "1" and "00" with row 0 but ends in "02", carries only columns 0 to
      ' 3, and leaves every later field blank.
      If (.件数や金額(1, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "1", "00", "02", Format(.件数や金額(1, 0), "000000"), Format(.件数や金額(1, 1), "00000000000"), Format(.件数や金額(1, 2), "000000000000"), Format(.件数や金額(1, 3), "000000000000"), s, s, s, s, s, s, s, s))
      ' From here on, rows carry "2" plus a per-row code, and the field for column 3 is left blank
      ' while column 4 fills the next one. Row 3 alone also puts fixed zero strings in some
      ' trailing positions.
      If (.件数や金額(3, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "12", "01", Format(.件数や金額(3, 0), "000000"), Format(.件数や金額(3, 1), "00000000000"), Format(.件数や金額(3, 2), "000000000000"), s, Format(.件数や金額(3, 4), "000000000000"), s, "000000", s, "000000000000", s, "000000000000", s))
      ' Rows 4 to 19 repeat this layout with only blank trailing fields. Row 4 shares code "12"
      ' with row 3 but ends in "02", while the other rows end in "01" with their own code.
      If (.件数や金額(4, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "12", "02", Format(.件数や金額(4, 0), "000000"), Format(.件数や金額(4, 1), "00000000000"), Format(.件数や金額(4, 2), "000000000000"), s, Format(.件数や金額(4, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(5, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "10", "01", Format(.件数や金額(5, 0), "000000"), Format(.件数や金額(5, 1), "00000000000"), Format(.件数や金額(5, 2), "000000000000"), s, Format(.件数や金額(5, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(6, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "11", "01", Format(.件数や金額(6, 0), "000000"), Format(.件数や金額(6, 1), "00000000000"), Format(.件数や金額(6, 2), "000000000000"), s, Format(.件数や金額(6, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(7, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "21", "01", Format(.件数や金額(7, 0), "000000"), Format(.件数や金額(7, 1), "00000000000"), Format(.件数や金額(7, 2), "000000000000"), s, Format(.件数や金額(7, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(8, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "15", "01", Format(.件数や金額(8, 0), "000000"), Format(.件数や金額(8, 1), "00000000000"), Format(.件数や金額(8, 2), "000000000000"), s, Format(.件数や金額(8, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(9, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "19", "01", Format(.件数や金額(9, 0), "000000"), Format(.件数や金額(9, 1), "00000000000"), Format(.件数や金額(9, 2), "000000000000"), s, Format(.件数や金額(9, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(10, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "54", "01", Format(.件数や金額(10, 0), "000000"), Format(.件数や金額(10, 1), "00000000000"), Format(.件数や金額(10, 2), "000000000000"), s, Format(.件数や金額(10, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(11, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "51", "01", Format(.件数や金額(11, 0), "000000"), Format(.件数や金額(11, 1), "00000000000"), Format(.件数や金額(11, 2), "000000000000"), s, Format(.件数や金額(11, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(12, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "57", "01", Format(.件数や金額(12, 0), "000000"), Format(.件数や金額(12, 1), "00000000000"), Format(.件数や金額(12, 2), "000000000000"), s, Format(.件数や金額(12, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(13, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "81", "01", Format(.件数や金額(13, 0), "000000"), Format(.件数や金額(13, 1), "00000000000"), Format(.件数や金額(13, 2), "000000000000"), s, Format(.件数や金額(13, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(14, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "86", "01", Format(.件数や金額(14, 0), "000000"), Format(.件数や金額(14, 1), "00000000000"), Format(.件数や金額(14, 2), "000000000000"), s, Format(.件数や金額(14, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(15, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "87", "01", Format(.件数や金額(15, 0), "000000"), Format(.件数や金額(15, 1), "00000000000"), Format(.件数や金額(15, 2), "000000000000"), s, Format(.件数や金額(15, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(16, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "88", "01", Format(.件数や金額(16, 0), "000000"), Format(.件数や金額(16, 1), "00000000000"), Format(.件数や金額(16, 2), "000000000000"), s, Format(.件数や金額(16, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(17, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "66", "01", Format(.件数や金額(17, 0), "000000"), Format(.件数や金額(17, 1), "00000000000"), Format(.件数や金額(17, 2), "000000000000"), s, Format(.件数や金額(17, 4), "000000000000"), s, s, s, s, s, s, s))
      If (.件数や金額(18, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "58", "01", Format(.件数や金額(18, 0), "000000"), Format(.件数や金額(18, 1), "00000000000"), Format(.件数や金額(18, 2), "000000000000"), s, Format(.件数や金額(18, 4), "000000000000"), s, s, s, s, s, s, s))
      ' Row 19 is the last row written, so the total rows 2, 20, 22 and 24, and rows 21 to 25,
      ' never reach the CSV, and column 6 is never output.
      If (.件数や金額(19, 0) > 0) Then o出力リスト.Add(String.Format(cサービス, aレコード種別, fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), i国保連_データ.事業所番号, "2", "25", "01", Format(.件数や金額(19, 0), "000000"), Format(.件数や金額(19, 1), "00000000000"), Format(.件数や金額(19, 2), "000000000000"), s, Format(.件数や金額(19, 4), "000000000000"), s, s, s, s, s, s, s))
    End With
  End Sub
End Class

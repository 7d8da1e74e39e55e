'''2014/08/27 現在
Public Class c医療_請求_公費情報
    ''' <summary>
    ''' This is the backing store for KohiIryoData. While it holds Nothing, lookups use the default
    ''' table instead.
    ''' </summary>
    Public Shared _KohiIryoData As c医療_公費定義()
  
    Public Shared Property KohiIryoData() As c医療_公費定義()
        Get
            ' Until a table is assigned, every lookup in this class reads KohiIryoDataAfter201501.
            ' Assigning Nothing restores that fallback.
            If _KohiIryoData Is Nothing Then
                Return KohiIryoDataAfter201501
            Else
                Return _KohiIryoData
            End If
        End Get
        Set(ByVal value As c医療_公費定義())
            _KohiIryoData = value
        End Set
    End Property


    ''' <summary>
    ''' Each entry pairs a two-digit code with a rate, a name carrying a numbered prefix, a 公費 or
    ''' 医療保険 label, and an order number. The last entry uses 99 as its order number.
    ''' </summary>
    Public Shared KohiIryoDataAfter201501() As c医療_公費定義 = { _
      New c医療_公費定義("13", 100, "01.戦傷病者特別援護法・療養の給付", "公費", 1), _
     New c医療_公費定義("14", 100, "02.戦傷病者特別援護法・更生医療", "公費", 2), _
    New c医療_公費定義("18", 100, "03.原爆被爆者・認定疾病医療", "公費", 3), _
    New c医療_公費定義("30", 100, "04.心神喪失等", "公費", 4), _
    New c医療_公費定義("11", 100, "05.感染症予防医療法・結核入院医療", "医療保険", 5), _
     New c医療_公費定義("21", 90, "06.障害者自立支援法・精神通院", "医療保険", 6), _
     New c医療_公費定義("15", 90, "07.障害者自立支援法・更生医療", "医療保険", 7), _
     New c医療_公費定義("16", 90, "08.障害者自立支援法・育成医療", "医療保険", 8), _
     New c医療_公費定義("24", 90, "09.障害者自立支援法・療養介護医療", "医療保険", 9), _
     New c医療_公費定義("19", 100, "10.原爆被爆者・一般疾病医療", "医療保険", 10), _
     New c医療_公費定義("52", 100, "11.小児慢性特定疾患治療", "医療保険", 11), _
    New c医療_公費定義("54", 100, "12.難病法", "医療保険", 12), _
     New c医療_公費定義("51", 100, "13.特定疾患・先天性血液凝固・水俣病等", "医療保険", 13), _
     New c医療_公費定義("38", 100, "14.肝炎治療", "医療保険", 14), _
    New c医療_公費定義("53", 100, "15.児童福祉法の措置等", "医療保険", 15), _
    New c医療_公費定義("66", 100, "16.石綿", "医療保険", 16), _
    New c医療_公費定義("25", 100, "17.中国残留邦人等", "医療保険", 17), _
    New c医療_公費定義("12", 100, "18.生活保護法「医療扶助」", "医療保険", 99)}

    ''' <summary>
    ''' This table has the same codes as the one above except 54, and places 52 after 51 and 38. As
    ''' a result, the numbered prefixes and order numbers differ between the two tables for those
    ''' entries.
    ''' </summary>
    Public Shared KohiIryoDataBefore201501() As c医療_公費定義 = { _
       New c医療_公費定義("13", 100, "01.戦傷病者特別援護法・療養の給付", "公費", 1), _
     New c医療_公費定義("14", 100, "02.戦傷病者特別援護法・更生医療", "公費", 2), _
    New c医療_公費定義("18", 100, "03.原爆被爆者・認定疾病医療", "公費", 3), _
    New c医療_公費定義("30", 100, "04.心神喪失等", "公費", 4), _
    New c医療_公費定義("11", 100, "05.感染症予防医療法・結核入院医療", "医療保険", 5), _
     New c医療_公費定義("21", 90, "06.障害者自立支援法・精神通院", "医療保険", 6), _
     New c医療_公費定義("15", 90, "07.障害者自立支援法・更生医療", "医療保険", 7), _
     New c医療_公費定義("16", 90, "08.障害者自立支援法・育成医療", "医療保険", 8), _
     New c医療_公費定義("24", 90, "09.障害者自立支援法・療養介護医療", "医療保険", 9), _
     New c医療_公費定義("19", 100, "10.原爆被爆者・一般疾病医療", "医療保険", 10), _
     New c医療_公費定義("51", 100, "11.特定疾患・先天性血液凝固・水俣病等", "医療保険", 11), _
     New c医療_公費定義("38", 100, "12.肝炎治療", "医療保険", 12), _
    New c医療_公費定義("52", 100, "13.小児慢性特定疾患治療", "医療保険", 13), _
    New c医療_公費定義("53", 100, "14.児童福祉法の措置等", "医療保険", 14), _
    New c医療_公費定義("66", 100, "15.石綿", "医療保険", 15), _
    New c医療_公費定義("25", 100, "16.中国残留邦人等", "医療保険", 16), _
  New c医療_公費定義("12", 100, "17.生活保護法「医療扶助」", "医療保険", 99)}

    Public Shared Function is公費の名称が同一(ByVal target1 As String, ByVal target2 As String) As Boolean
        ' Mid from position 3 drops the first two characters. So "11.特定疾患…" and "13.特定疾患…" compare
        ' equal, and a name matches in either table despite the different numbering.
        Dim s1 As String = Mid(target1, 3)
        Dim s2 As String = Mid(target2, 3)
        Return s1 = s2
    End Function

    ''' <summary>
    ''' Returns 優先区分 from the first entry that matches code, rate and name (ignoring the numbering).
    ''' Returns an empty string when no entry matches.
    ''' </summary>
    Public Shared Function findデフォルト公費の優先区別(ByVal 法別 As String, ByVal 給付率 As Integer, ByVal 制度名 As String) As String
        For I As Integer = 0 To UBound(KohiIryoData)
            If 法別 = KohiIryoData(I).法別番号 AndAlso 給付率 = KohiIryoData(I).給付率 AndAlso is公費の名称が同一(制度名, KohiIryoData(I).名称) Then
                Return KohiIryoData(I).優先区分
            End If
        Next
        Return ""
    End Function

    Public Shared Function Isデフォルト公費(ByVal c検索する公費 As cデータ_利用者_医療保険_公費) As Boolean
        For I As Integer = 0 To UBound(KohiIryoData)
            If c検索する公費.制度 = KohiIryoData(I).法別番号 AndAlso c検索する公費.給付率 = KohiIryoData(I).給付率 AndAlso is公費の名称が同一(c検索する公費.制度名称, KohiIryoData(I).名称) Then
                ' A blank 優先_公費or医療保険 on the record accepts any matching entry. Otherwise the
                ' value must be equal, and a mismatch keeps scanning instead of returning False at
                ' once.
                If c検索する公費.優先_公費or医療保険 = KohiIryoData(I).優先区分 OrElse c検索する公費.優先_公費or医療保険 = "" Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Applies the same rule to raw values. Leaving out str優先区分 makes the priority check pass for
    ''' any entry that matches code, rate and name.
    ''' </summary>
    Public Shared Function Isデフォルト公費(ByVal str法別 As String, ByVal int給付率 As Integer, ByVal str制度 As String, Optional ByVal str優先区分 As String = "") As Boolean
        For I As Integer = 0 To UBound(KohiIryoData)
            If str法別 = KohiIryoData(I).法別番号 AndAlso int給付率 = KohiIryoData(I).給付率 AndAlso is公費の名称が同一(str制度, KohiIryoData(I).名称) Then
                If str優先区分 = KohiIryoData(I).優先区分 OrElse str優先区分 = "" Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Matches on the code alone, so it returns True even when the rate or name differs from every
    ''' entry.
    ''' </summary>
    Public Shared Function Isデフォルト公費と同じ法別番号(ByVal str法別 As String) As Boolean
        For I As Integer = 0 To UBound(KohiIryoData)
            If str法別 = KohiIryoData(I).法別番号 Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns 優先度 from the first entry with this code, or an empty string when no entry has it.
    ''' </summary>
    Public Shared Function f_Getデフォルト公費の優先順位(ByVal str法別 As String) As String
        For I As Integer = 0 To UBound(KohiIryoData)
            If str法別 = KohiIryoData(I).法別番号 Then
                Return KohiIryoData(I).優先度
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Returns True only when 制度 starts with "54" and the start date is earlier than the fixed date
    ''' in d. In that case a message box is shown first; every other code returns False.
    ''' </summary>
    Public Shared Function is有効期間開始before難病法公費_施行日(ByVal 制度 As String, ByVal 有効期間開始日 As Date) As Boolean
        If "54" = Mid(制度, 1, 2) Then
            Dim d As Date = #1/1/2015#
            If 有効期間開始日 < d Then
                MsgBox("「難病法」公費の開始日には 『" & fc.d日付関係.和暦YMD(d, False) & "』 以降を指定してください。")
                Return True
            End If
        End If
        Return False
    End Function

End Class

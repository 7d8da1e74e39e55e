' Loads active rows from several master tables into in-memory lists and answers lookups against
' them. cFC事業所データ fills a shared provider list: each row gets flags for the service kinds it
' offers and a name per service kind, and those flags drive the two provider lookups. cFC利用者情報データ
' and cFC職員情報データ load their lists in their constructors and are searched by number with a linear
' scan. cFC利用者情報データ.Get主傷病From注意事項TBL only has users to update once LoadData has filled the user
' list. cListRiyosyaRecords groups cRecord rows that belong to one insured person and sorts the
' groups.
Imports System.Text
Public Class cFC事業所データ
    ''' <summary>
    ''' Shared across all instances; LoadData appends to it and nothing in this class clears it
    ''' first.
    ''' </summary>
    Public Shared _My事業所情報リスト As New List(Of c事業所情報)


    Public Class c事業所情報

        Public 名称 As String
        Public 事業所番号 As String
        Public 住所 As String
        Public 住所_郵便番号 As String
        Public 住所_都道府県 As String
        Public 住所_市区町村 As String
        Public 住所_その他 As String
        Public 住所_その他2 As String
        Public 電話番号 As String

        ''' <summary>
        ''' Both arrays are indexed by the two-digit service kind code taken from column names, not
        ''' by position in the column lists below.
        ''' </summary>
        Public KobetuMeisyo() As String
        Public TantoService() As Boolean
        Public サービス別名称 As String

        ''' <summary>
        ''' Returns the per-service name for codes above 10, falling back to the provider name when
        ''' that slot is empty. An argument of 1 is treated as code 11, and other values up to 10
        ''' return an empty string.
        ''' </summary>
        Public Function Get個別名称(ByVal iSyurui As Integer) As String
            If iSyurui = 1 Then iSyurui = 11
            If iSyurui > 10 Then
                If KobetuMeisyo(iSyurui) = "" Then

                    '固別の名称が「""」なら本体事業所の名称を代わりに返す
                    Return 名称

                Else
                    Return KobetuMeisyo(iSyurui)
                End If
            Else
                Return ""
            End If

        End Function

        ''' <summary>
        ''' True only when code 43 or 46 is flagged and no other code in 0–99 is flagged. For
        ''' example, flags {43, 46} give True, while {43, 15} give False.
        ''' </summary>
        Public ReadOnly Property Is居宅介護支援のみの事業所() As Boolean
            Get
                Dim b1 As Boolean = False

                For i As Integer = 0 To 42
                    If TantoService(i) = True Then
                        b1 = True
                        Exit For
                    End If
                Next

                Dim b2 As Boolean = False
                For i As Integer = 47 To 99
                    If TantoService(i) = True Then
                        b2 = True
                        Exit For
                    End If
                Next

                Dim b3 As Boolean = TantoService(43) Or TantoService(46)

                If (b1 = False And TantoService(44) = False And TantoService(45) = False And b2 = False And b3 = True) Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property
        ''' <summary>
        ''' ReDim(99) gives indexes 0–99, so any two-digit code can be stored without a bounds
        ''' check.
        ''' </summary>
        Public Sub New()
            '1からコードのサービス数(今は99)だけの配列を作成
            ReDim KobetuMeisyo(99)
            ReDim TantoService(99)
        End Sub
    End Class

  
    Sub LoadData()

        ' The data loaders share the Ado object, so its EOF state here comes from whatever query
        ' last ran on it.
        Dim Ado As cAdo = fc.AdoObj_Seq

        If Ado.EOF = False Then m_V2RiyosyaList.InvalidateRiyosyaList()

        Dim b1 As Boolean = False
        Const kaigo As String = "種類54_小規模特養"
        Const kaigo_name As String = "種類54_小規模特養_名称"

        Dim b_k As Boolean = False
        Const tokutei As String = "種類36_地域密着型特定施設"

        Dim b_kt As Boolean = False
        Const t_tokutei As String = "種類27_短期特定施設"

        Dim b_k2 As Boolean = False
        Const kaigo2 As String = "種類76_定期巡回随時訪問介護看護"
        Const kaigo2_2 As String = "種類77_複合型サービス"
        Const kaigo2_3 As String = "種類28_短期地域密着型特定施設"

        Dim スキーマ As String = ""
        Dim カラム As String = ""
        Dim SIZE As Integer = 0

        ' Probes the table's columns one at a time until GetColInf returns an empty name. A flag
        ' is set when a column's schema equals one of the optional names, and each flag decides
        ' whether extra columns are appended to the lists below.
        For i As Integer = 1 To 1000

            Ado.GetColInf("M_登録情報_サービス事業者", i, スキーマ, カラム, SIZE)
            If "" = カラム Then
                Exit For
            End If

            If kaigo = スキーマ Then
                b1 = True

            ElseIf tokutei = スキーマ Then
                b_k = True

            ElseIf t_tokutei = スキーマ Then
                b_kt = True

            ElseIf kaigo2 = スキーマ Then
                b_k2 = True

            End If

        Next i


        Dim Sql As String

        Sql = "Select * From [M_登録情報_サービス事業者] Where [レコード削除情報] Is Null And [有効フラグ] = '1'"
        ' Newest rows come first, so the first-match lookups later in the class return the most
        ' recently created row for a provider number.
        Sql += " Order by [レコード作成情報] desc"

        Ado.GetRs(Sql)

        While Ado.EOF = False

            Dim c As New c事業所情報
            c.事業所番号 = Ado.GetString("事業所番号")
            c.名称 = Ado.GetString("名称")


            Dim drug() As String
            ' Index 0 is left empty so the loop below can start at 1. Each entry is a column name
            ' whose third and fourth characters hold the service code.
            drug = New String() {"", _
            "種類11_訪問介護", _
            "種類12_訪問入浴", _
            "種類13_訪問看護", _
            "種類14_訪問リハ", _
            "種類15_通所介護", _
            "種類16_通所リハ", _
            "種類17_用具貸与", _
            "種類21_短期生活", _
            "種類22_短期老健", _
            "種類23_短期医療", _
            "種類31_療養指導", _
            "種類32_痴呆共同", _
            "種類33_特定施設", _
            "種類38_短期痴呆共同", _
            "種類43_サービス計画", _
            "種類51_老人福祉施設", _
            "種類52_老人保健施設", _
            "種類46_介護予防支援", _
            "種類61_介護予防訪問介護", _
            "種類62_介護予防訪問入浴", _
            "種類63_介護予防訪問看護", _
            "種類64_介護予防訪問リハ", _
            "種類65_介護予防通所介護", _
            "種類66_介護予防通所リハ", _
            "種類67_介護予防用具貸与", _
            "種類24_介護予防短期生活", _
            "種類25_介護予防短期老健", _
            "種類26_介護予防短期医療", _
            "種類34_介護予防療養指導", _
            "種類37_介護予防痴呆共同", _
            "種類35_介護予防特定施設", _
            "種類39_介護予防短期痴呆共同", _
            "種類71_夜間対応型訪問介護", _
            "種類72_地域密着通所介護", _
            "種類73_小規模多機能", _
            "種類74_地域密着通所介護", _
            "種類75_介護予防小規模多機能", _
            "種類99_保険外サービス"}

            If b1 = True Then
                ReDim Preserve drug(drug.Length + 1 - 1)
                drug(drug.Length - 1) = kaigo

            End If

            If b_k = True Then
                ReDim Preserve drug(drug.Length + 1 - 1)
                drug(drug.Length - 1) = tokutei

            End If

            If b_kt = True Then
                ReDim Preserve drug(drug.Length + 1 - 1)
                drug(drug.Length - 1) = t_tokutei

            End If

            If b_k2 = True Then
                ' A single flag adds three columns, which fill the last three slots of the
                ' enlarged array.
                ReDim Preserve drug(drug.Length + 3 - 1)
                drug(drug.Length - 3) = kaigo2
                drug(drug.Length - 2) = kaigo2_2
                drug(drug.Length - 1) = kaigo2_3

            End If


            ' A non-empty value in a service column marks that code as offered. For example,
            ' "種類11_訪問介護" gives Mid(…, 3, 2) = "11", which sets TantoService(11).
            For i As Integer = 1 To UBound(drug)

                If Ado.GetString(drug(i)) <> "" Then
                    Dim i4 As Integer = fc.ToInt(Mid(drug(i), 3, 2))
                    c.TantoService(i4) = True
                End If

            Next i

            Dim SvMeisyou() As String
            SvMeisyou = New String() {"", _
            "種類11_名称", _
            "種類12_名称", _
            "種類13_名称", _
            "種類14_名称", _
            "種類15_名称", _
            "種類16_名称", _
            "種類17_名称", _
            "種類21_名称", _
            "種類22_名称", _
            "種類23_名称", _
            "種類31_名称", _
            "種類32_名称", _
            "種類33_名称", _
            "種類43_名称", _
            "種類51_老人福祉施設_名称", _
            "種類52_老人保健施設_名称", _
            "種類46_介護予防支援_名称", _
            "種類61_介護予防訪問介護_名称", _
            "種類62_介護予防訪問入浴_名称", _
            "種類63_介護予防訪問看護_名称", _
            "種類64_介護予防訪問リハ_名称", _
            "種類65_介護予防通所介護_名称", _
            "種類66_介護予防通所リハ_名称", _
            "種類67_介護予防用具貸与_名称", _
            "種類24_介護予防短期生活_名称", _
            "種類25_介護予防短期老健_名称", _
            "種類26_介護予防短期医療_名称", _
            "種類34_介護予防療養指導_名称", _
            "種類37_介護予防痴呆共同_名称", _
            "種類35_介護予防特定施設_名称", _
            "種類71_夜間対応型訪問介護_名称", _
            "種類72_地域密着通所介護_名称", _
            "種類73_小規模多機能_名称", _
            "種類74_介護予防地域密着通所介護_名称", _
            "種類75_介護予防小規模多機能_名称"}

            If b1 = True Then
                ReDim Preserve SvMeisyou(SvMeisyou.Length + 1 - 1)
                SvMeisyou(SvMeisyou.Length - 1) = kaigo_name

            End If

            If b_k = True Then
                ReDim Preserve SvMeisyou(SvMeisyou.Length + 1 - 1)
                SvMeisyou(SvMeisyou.Length - 1) = "種類36_名称"

            End If


            If b_kt = True Then
                ReDim Preserve SvMeisyou(SvMeisyou.Length + 1 - 1)
                SvMeisyou(SvMeisyou.Length - 1) = "種類27_名称"

            End If

            If b_k2 = True Then
                ReDim Preserve SvMeisyou(SvMeisyou.Length + 3 - 1)
                SvMeisyou(SvMeisyou.Length - 3) = "種類76_名称"
                SvMeisyou(SvMeisyou.Length - 2) = "種類77_名称"
                SvMeisyou(SvMeisyou.Length - 1) = "種類28_名称"

            End If

            For i As Integer = 1 To UBound(SvMeisyou)
                ' Reads each name column into the slot for its code. For example, "種類51_老人福祉施設_名称"
                ' stores into KobetuMeisyo(51).
                c.KobetuMeisyo(CInt(Val(Mid(SvMeisyou(i), 3, 2)))) = Ado.GetString(SvMeisyou(i))
            Next

            c.住所_郵便番号 = Ado.GetString("住所_郵便番号")
            ' The full address joins prefecture, city and both remaining parts with no separators.
            ' The parts are also kept separately below.
            c.住所 = Ado.GetString("住所_都道府県") & Ado.GetString("住所_市区町村") & Ado.GetString("住所_その他")
            c.住所 = c.住所 & Ado.GetString("住所_その他2")
            c.住所_都道府県 = Ado.GetString("住所_都道府県")
            c.住所_市区町村 = Ado.GetString("住所_市区町村")
            c.住所_その他 = Ado.GetString("住所_その他")
            c.住所_その他2 = Ado.GetString("住所_その他2")
            c.電話番号 = Ado.GetString("TEL")


            _My事業所情報リスト.Add(c)

            Ado.MoveNext()

        End While


    End Sub
    ''' <summary>
    ''' Never returns Nothing: with no match the caller gets a new, empty instance. A service number
    ''' of 0 matches on the provider number alone, and any other value also requires that service
    ''' flag.
    ''' </summary>
    Function Get事業所情報FromNo(ByVal JigyosyoNo As String, ByVal iServiceNo As Integer) As c事業所情報
        Dim ret As New c事業所情報
        If iServiceNo = 0 Then


            For Each j As c事業所情報 In _My事業所情報リスト
                If JigyosyoNo = j.事業所番号 Then
                    ret = j
                    Exit For
                End If
            Next j
        Else
            For Each j As c事業所情報 In _My事業所情報リスト
                If JigyosyoNo = j.事業所番号 And j.TantoService(iServiceNo) = True Then
                    ret = j
                    Exit For
                End If
            Next j


        End If
        Return ret
    End Function


    Public Shared Function Get事業所情報From事業所AndサービスAnd識別番号(ByVal JigyosyoNo As String, ByVal i識別番号 As Integer) As c事業所情報

        Dim ret As New c事業所情報

        Dim iServiceNo As Integer

        ' Maps specific identifier values to a service code. Any value not listed leaves
        ' iServiceNo at 0, which falls through to the number-only search.
        Select Case i識別番号
            Case 7143
                iServiceNo = 21
            Case 7144
                iServiceNo = 24
            Case 7155
                iServiceNo = 22
            Case 7156
                iServiceNo = 25
            Case 7171
                iServiceNo = 32
            Case 7172
                iServiceNo = 37
            Case 7173
                iServiceNo = 33
            Case 7174
                iServiceNo = 35
            Case 7175
                iServiceNo = 38
            Case 7176
                iServiceNo = 39
            Case 7183
                iServiceNo = 51
            Case 7194, 7195
                iServiceNo = 52

        End Select

        If iServiceNo = 0 Then

            For Each j As c事業所情報 In _My事業所情報リスト
                ' Providers whose only flagged codes are 43 and/or 46 are skipped in both
                ' searches.
                If j.Is居宅介護支援のみの事業所 = True Then Continue For
                If JigyosyoNo = j.事業所番号 Then
                    ret = j
                    ' This assigns to the cached list element itself, so the name stays on that
                    ' shared object for later callers.
                    ret.サービス別名称 = j.名称
                    Exit For
                End If
            Next j

        Else

            For Each j As c事業所情報 In _My事業所情報リスト
                If j.Is居宅介護支援のみの事業所 = True Then Continue For

                Dim i2 As Integer = iServiceNo
                ' When the mapped code is not offered, codes 51 and 33 fall back to 54 and 36. The
                ' fallback is decided per provider, so different providers can match on different
                ' codes.
                If i2 = 51 AndAlso j.TantoService(i2) = False Then i2 = 54
                If i2 = 33 AndAlso j.TantoService(i2) = False Then i2 = 36

                If JigyosyoNo = j.事業所番号 And j.TantoService(i2) = True Then
                    ret = j
                    ret.サービス別名称 = j.Get個別名称(i2)
                    Exit For
                End If
            Next j
        End If

        Return ret
    End Function


End Class
Public Class cFC利用者情報データ

    Public Class c利用者情報
        Public 保険者番号 As String
        Public 保険者名 As String
        Public 被保険者番号 As String
        Public PK_Key As String
        Public 利用者氏名 As String
        Public 利用者_姓 As String
        Public 利用者_名 As String
        Public 利用者氏名_フリガナ As String
        Public 利用者_姓_フリガナ As String
        Public 利用者_名_フリガナ As String
        Public 有効期間_開始 As String
        Public 有効期間_終了 As String
        Public 主傷病 As String
        Public 主傷病登録日 As String

        Public Overrides Function ToString() As String
            Return String.Format("{0} {1}:{2} {3} {4}", PK_Key, 保険者番号, 被保険者番号, 利用者_姓, 利用者_名)
        End Function
    End Class
    Public _My利用者情報リスト As New List(Of c利用者情報)

    ''' <summary>
    ''' Loading happens at construction, so a new instance always queries the database.
    ''' </summary>
    Sub New()
        LoadData()
    End Sub

    Sub LoadData()

        Dim Ado As cAdo = fc.AdoObj_Seq

        If Ado.EOF = False Then m_V2RiyosyaList.InvalidateRiyosyaList()
     

        Dim Sql As String

        ' The inner joins keep only users who have a certificate row and whose insurer number
        ' exists in the insurer master.
        Sql = "Select " & _
              "* " & _
               "From (" & _
               "[M_利用者情報_被保険者証] " & _
               "Inner JOIN [M_利用者_個人]" & _
               " On [M_利用者情報_被保険者証].[FK_利用者] = [M_利用者_個人].[PK_利用者])" & _
               " Inner JOIN [M_登録情報_保険者] " & _
               "On [M_利用者情報_被保険者証].[保険者番号] = [M_登録情報_保険者].[保険者番号]"

        Sql += " Where [M_利用者情報_被保険者証].[レコード削除情報] is NULL And [M_利用者_個人].[レコード削除情報] is NULL " & _
                " And [M_利用者_個人].[有効フラグ] = '1'"


        Ado.GetRs(Sql)

        While Ado.EOF = False

            Dim k As New c利用者情報
            k.PK_Key = Ado.GetString("FK_利用者")
            k.被保険者番号 = Ado.GetString("被保険者番号")
            k.保険者番号 = Ado.GetString("保険者番号")
            k.保険者名 = Ado.GetString("保険者名")
            k.利用者_姓 = Ado.GetString("姓")

            ' A non-empty hex column replaces the plain surname. Its value is passed through
            ' DecodeChar, turned into bytes with ToByteArrayFrom16進数文字列, and read as UTF-8.
            If "" <> Ado.GetString("姓_16進文字列") Then
                Dim 文字 As String = fc.s文字関係.DecodeChar(Ado.GetString("姓_16進文字列"), True)
                k.利用者_姓 = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(文字))
            End If

          

            k.利用者_名 = Ado.GetString("名")
            If "" <> Ado.GetString("名_16進文字列") Then
                Dim 文字 As String = fc.s文字関係.DecodeChar(Ado.GetString("名_16進文字列"), True)
                k.利用者_名 = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(文字))
            End If

          

            k.利用者_姓_フリガナ = Ado.GetString("姓_フリガナ")
            k.利用者_名_フリガナ = Ado.GetString("名_フリガナ")
            ' The display name is joined with a full-width space, while the reading is joined with
            ' two half-width spaces.
            k.利用者氏名 = k.利用者_姓 & "　" & k.利用者_名
            k.利用者氏名_フリガナ = k.利用者_姓_フリガナ & "  " & k.利用者_名_フリガナ
            k.有効期間_開始 = Format(Ado.GetDate("認定の有効期間_開始"), "yyyy/MM/dd")
            k.有効期間_終了 = Format(Ado.GetDate("認定の有効期間_終了"), "yyyy/MM/dd")
            _My利用者情報リスト.Add(k)
            Debug.Print(k.ToString)
            Ado.MoveNext()
        End While

    End Sub

   

    ''' <summary>
    ''' Rows are read oldest first and each match overwrites the user's fields, so every user ends
    ''' up with their latest entry. Users with no entry keep Nothing.
    ''' </summary>
    Sub Get主傷病From注意事項TBL()
        '現在
        Dim Ado As cAdo = fc.AdoObj_Seq
        Ado.GetRs("Select * From T_利用者情報_注意事項 Where [分類] = '主傷病' And [レコード削除情報] Is Null order by [年月日] asc")
        While Ado.EOF = False
            For Each k As c利用者情報 In _My利用者情報リスト

                If k.PK_Key = Ado.GetString("FK_利用者") Then

                    k.主傷病登録日 = fc.d日付関係.西暦YMDHMS(Ado.GetDate("年月日"))
                    k.主傷病 = Ado.GetString("内容")
                End If
            Next

            Ado.MoveNext()
        End While


    End Sub

   
    ''' <summary>
    ''' Matches the insured number and the last six characters of the insurer argument. For example,
    ''' "00131011" compares as "131011". With no match a new, empty instance is returned.
    ''' </summary>
    Function Get利用者情報(ByVal HihoNo As String, ByVal HokensyaNo As String, ByVal Str_Nengetsu As String, ByVal End_Nengetsu As String) As c利用者情報
        Dim ret As New c利用者情報
        Str_Nengetsu = Mid(Str_Nengetsu, 1, 4) & "/" & Mid(Str_Nengetsu, 5, 2)
        End_Nengetsu = Mid(End_Nengetsu, 1, 4) & "/" & Mid(End_Nengetsu, 5, 2)

        Dim Jyugai As New List(Of c利用者情報)

        For Each k As c利用者情報 In _My利用者情報リスト
            ' The scan stops at the first Nothing entry, so entries after it are never checked.
            If k Is Nothing Then Exit For

            ' Only entries visited before the match are collected, because the loop exits as soon
            ' as it matches.
            If k.保険者番号.Length < 6 Then Jyugai.Add(k)
            
            If HihoNo = k.被保険者番号 And Right(HokensyaNo, 6) = k.保険者番号 Then
                ret = k
                Exit For
            End If
        Next


        Dim msg As String = "被保険者証の保険者番号が6ケタではありません。FirstCareで確認してください" & vbCr

        For Each k As c利用者情報 In Jyugai
            msg += vbCr & "保険者名：" & k.保険者名 & vbCr & "利用者氏名：" & k.利用者氏名 & vbCr
        Next

        ' An exception is thrown if any short insurer number was seen, even when a match was also
        ' found. The message lists each such insurer and user.
        If Jyugai.Count > 0 Then
            Throw New ApplicationException(msg)
        End If

        Return ret
    End Function


End Class

Public Class cFC職員情報データ

    Public Class c職員データ
        Public 介護支援専門員番号 As String
        Public 職員名 As String
        Public 職員名フリガナ As String
    End Class

    Public _My職員情報データリスト As New List(Of c職員データ)

    Sub New()
        LoadData()
    End Sub

    ''' <summary>
    ''' Rows are appended to the existing list, so calling this again after construction adds every
    ''' row a second time.
    ''' </summary>
    Sub LoadData()


        Dim Ado As cAdo = fc.AdoObj_Seq

        If Ado.EOF = False Then m_V2RiyosyaList.InvalidateRiyosyaList()

        Dim Sql As String

        Sql = "Select * From [M_登録情報_職員] Where [レコード削除情報] Is Null And [有効フラグ] = '1'"

        Ado.GetRs(Sql)

        While Ado.EOF = False
            Dim k As New c職員データ
            k.介護支援専門員番号 = Ado.GetString("介護支援専門員番号")
            ' The name is joined with a full-width space, while the reading is joined with a
            ' single half-width space.
            k.職員名 = Ado.GetString("職員名称_姓") & "　" & Ado.GetString("職員名称_名")
            k.職員名フリガナ = Ado.GetString("職員名称_姓F") & " " & Ado.GetString("職員名称_名F")
            _My職員情報データリスト.Add(k)

            Ado.MoveNext()
        End While


    End Sub
    ''' <summary>
    ''' Returns the first staff member with a matching number, or a new, empty instance when there
    ''' is none.
    ''' </summary>
    Function Get職員情報From介護支援専門員番号(ByVal No As String) As c職員データ
        Dim ret As New c職員データ

        For Each k As c職員データ In _My職員情報データリスト
            If No = k.介護支援専門員番号 Then
                ret = k
                Exit For
            End If
        Next

        Return ret
    End Function
 

End Class

Public Class cListRiyosyaRecords
    Implements IComparable
    Public ListOfRecord As New List(Of cRecord)


    Public 交換情報識別番号 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public フリガナ As String
    Public 年月 As String
    Public PK_KEY As String

	''' <summary>
	''' The group's keys come from the first record. A Nothing argument leaves the keys as Nothing
	''' and the list empty.
	''' </summary>
	Sub New(ByVal rd As cRecord)
		If rd Is Nothing Then Return
		交換情報識別番号 = rd._交換情報識別番号
		保険者番号 = rd._証記載保険者番号
		被保険者番号 = rd._被保険者番号
		フリガナ = rd._フリガナ
		年月 = rd._対象年月
		PK_KEY = rd.PK_Key
		ListOfRecord.Add(rd)
	End Sub


    ''' <summary>
    ''' Copies the records into an array, then resizes it to exactly nine elements. Records after
    ''' the ninth are not included, and fewer than nine leave the remaining slots as Nothing.
    ''' </summary>
    ReadOnly Property _My様式七_明細List() As cRecord()
        Get
            Dim i As Integer = 0
            Dim e() As cRecord

            For Each r1 As cRecord In ListOfRecord
                ReDim Preserve e(i + 1 - 1)
                e(i) = r1
                i += 1
            Next


            ReDim Preserve e(9 - 1)

            Return e

        End Get
    End Property

    ''' <summary>
    ''' The last record with line number "99" wins. If there is none, a new cRecord is returned.
    ''' </summary>
    ReadOnly Property _My様式七_明細番号99レコード() As cRecord
        Get
            Dim r As New cRecord

            For Each r1 As cRecord In ListOfRecord
                If r1._サービス計画費明細行番号 = "99" Then
                    r = r1

                End If
            Next

            Return r

        End Get
    End Property


    ''' <summary>
    ''' Decides whether a record belongs to this group. Insurer and insured numbers must always
    ''' match, and when the group's identifier is 8222 the target year-month must match too.
    ''' </summary>
    Shared Function ComparClass(ByVal ld As cListRiyosyaRecords, ByVal rd As cRecord) As Boolean
        Dim d1 As Double = Val(ld.交換情報識別番号)

        If d1 = 8222 Then
            If ld.保険者番号 = rd._証記載保険者番号 And ld.被保険者番号 = rd._被保険者番号 And ld.年月 = rd._対象年月 Then
                Return True
            Else
                Return False
            End If
        Else

            If ld.保険者番号 = rd._証記載保険者番号 And ld.被保険者番号 = rd._被保険者番号 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Sorts by reading when the ini setting is on, otherwise by the insurer number followed by the
    ''' insured number. Both are compared ordinally with a binary string compare.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        If Not TypeOf o Is cListRiyosyaRecords Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If
        Dim other As cListRiyosyaRecords = o
        Dim CompareString1 As String
        Dim CompareString2 As String

        '請求優先------------------------------START
        'フリガナのソート 標準モードならこっちがおおもと

        If PropIni.Print請求_五十音ソート = True Then
            CompareString1 = フリガナ
            CompareString2 = other.フリガナ
        Else
            CompareString1 = 保険者番号 & 被保険者番号
            CompareString2 = other.保険者番号 & other.被保険者番号
        End If
        '請求優先------------------------------END




        Dim d As Double = Val(交換情報識別番号)
        If d = 8125 Then

        End If

        If (StrComp(CompareString1, CompareString2, CompareMethod.Binary) = 0) Then

            Return 0

        ElseIf (StrComp(CompareString1, CompareString2, CompareMethod.Binary) < 0) Then

            Return -1

        ElseIf (StrComp(CompareString1, CompareString2, CompareMethod.Binary) > 0) Then

            Return 1

        End If


    End Function

End Class

' Holds one basic-information record of a care-claim transmission as public numbered fields, loads
' them from a list of column strings and validates them. Set項目とエラーチェック maps each field to a list
' column by the two-digit number in its name and converts the text to the field's type. It then
' sets the form type and preventive flag, works out how many service days fall inside the
' provision month, and only after that runs エラーチェック. エラーチェック rebuilds the private error list, and
' callers read the messages back one at a time through エラー情報. The reflected field list is built
' once and shared by all instances.
Option Explicit On 
Imports System.Collections.Generic
Imports System.Reflection

Public Class c伝送データ_01_基本情報
  '可変・コピー処理有り
  '   項番は必ず、番号にすることによって v_伝送基本Hの　差し込みINDEX = v_伝送レコードF.列(プロパティINDEX+1)
  Public 項番01_交換情報識別番号 As String
  ''' <summary>
  ''' The "01" default only lasts until Set項目とエラーチェック, which overwrites it with column 3 of the
  ''' input list.
  ''' </summary>
  Public 項番02_レコード種別コード As String = "01"
  ''' <summary>
  ''' Integer year-month in the same form fc.d日付関係.西暦YM_Int returns. Every date-range check is
  ''' measured against the first or last day this value converts to, and 0 is treated as not set.
  ''' </summary>
  Public 項番03_サービス提供年月 As Integer
  Public 項番04_事業所番号 As String
  Public 項番05_保険者番号 As String
  Public 項番06_被保険者番号 As String
  Public 項番07_公費1負担者番号 As String
  Public 項番08_公費1受給者番号 As String
  Public 項番09_公費2負担者番号 As String
  Public 項番10_公費2受給者番号 As String
  Public 項番11_公費3負担者番号 As String
  Public 項番12_公費3受給者番号 As String
  ''' <summary>
  ''' Like every DateTime field here, this holds Date.MinValue when its column text cannot be read
  ''' as a date; the checks test for an unset date through mAdo.isNullDate.
  ''' </summary>
  Public 項番13_生年月日 As DateTime
  Public 項番14_性別コード As String
  Public 項番15_要介護状態区分コード As String
  Public 項番16_旧措置入所者特例コード As String
  Public 項番17_認定有効期間_開始年月日 As DateTime
  Public 項番18_認定有効期間_終了年月日 As DateTime
  Public 項番19_居宅サービス計画_作成区分コード As String
  Public 項番20_居宅サービス計画_事業所番号 As String
  ''' <summary>
  ''' Rates are whole numbers, and 0 means the payer is not used. The checks below pair each subsidy
  ''' rate with its burden number, and they only accept 100 for subsidy 1 when the insured number
  ''' starts with "H".
  ''' </summary>
  Public 項番21_開始年月日 As DateTime
  Public 項番22_中止年月日 As DateTime
  Public 項番23_中止理由_入所前の状況コード As String
  Public 項番24_入所年月日 As DateTime
  Public 項番25_退所年月日 As DateTime
  Public 項番26_入所実日数 As Integer
  Public 項番27_外泊日数 As Integer
  Public 項番28_退所後の状態コード As String
  Public 項番29_保険給付率 As Integer
  Public 項番30_公費1給付率 As Integer
  Public 項番31_公費2給付率 As Integer
  Public 項番32_公費3給付率 As Integer
  Public 項番33_合計_保険_サービス単位数 As Integer
  Public 項番34_合計_保険_請求額 As Integer
  Public 項番35_合計_保険_利用者負担額 As Integer
  Public 項番36_合計_保険_緊急時施設療養費請求額 As Integer
  Public 項番37_合計_保険_特定診療費請求額 As Integer
  Public 項番38_合計_保険_特定入所者サービス費等請求額 As Integer
  Public 項番39_合計_公費1_サービス単位数 As Integer
  Public 項番40_合計_公費1_請求額 As Integer
  Public 項番41_合計_公費1_本人負担額 As Integer
  Public 項番42_合計_公費1_緊急時施設療養費請求額 As Integer
  Public 項番43_合計_公費1_特定診療費請求額 As Integer
  Public 項番44_合計_公費1_特定入所者サービス費等請求額 As Integer
  Public 項番45_合計_公費2_サービス単位数 As Integer
  Public 項番46_合計_公費2_請求額 As Integer
  Public 項番47_合計_公費2_本人負担額 As Integer
  Public 項番48_合計_公費2_緊急時施設療養費請求額 As Integer
  Public 項番49_合計_公費2_特定診療費請求額 As Integer
  Public 項番50_合計_公費2_特定入所者サービス費等請求額 As Integer
  Public 項番51_合計_公費3_サービス単位数 As Integer
  Public 項番52_合計_公費3_請求額 As Integer
  Public 項番53_合計_公費3_本人負担額 As Integer
  Public 項番54_合計_公費3_緊急時施設療養費請求額 As Integer
  Public 項番55_合計_公費3_特定診療費請求額 As Integer
  Public 項番56_合計_公費3_特定入所者サービス費等請求額 As Integer


  ''' <summary>
  ''' An out-of-range index returns an empty string instead of throwing, so a caller can probe
  ''' indexes without first knowing how many messages exist.
  ''' </summary>
  Public Function エラー情報(ByVal Index As Integer) As String
    If (0 <= Index) AndAlso (Index < mエラー情報.Count) Then
      Return (mエラー情報(Index))
    Else
      Return ("")
    End If
  End Function
  ''' <summary>
  ''' Replaced by a new list at the start of every エラーチェック, so repeated checks never pile up old
  ''' messages.
  ''' </summary>
  Private mエラー情報 As List(Of String) = New List(Of String)
  ''' <summary>
  ''' Set項目とエラーチェック sets this to 様式第二 before checking, which selects the form-specific branches of
  ''' エラーチェック.
  ''' </summary>
  Private m伝送様式_タイプ As en.伝送様式_タイプ
  Private mIs予防 As Boolean
  ''' <summary>
  ''' When true, the care-plan code and office-number checks for forms two to four are skipped.
  ''' </summary>
  Private mIs居宅療養管理指導データのみ As Boolean
  Private a利用者氏名 As String

  ''' <summary>
  ''' Runs every check in a fixed order and appends one message per failure. The checks stop at
  ''' nothing, so one record can yield many messages, and an empty list means the record passed. It
  ''' relies on the fields having been loaded first.
  ''' </summary>
  Public Sub エラーチェック()
    mエラー情報 = New List(Of String)

    ' Message prefix grows as the method runs: the heading, then the era year-month plus "分 ",
    ' then the user name. Messages added earlier keep the shorter prefix they had at that point.
    Dim エラー情報_利用者氏名 As String = "【基本情報】"

    ' An unset month still adds a blank-month placeholder to the prefix, so later messages keep
    ' the same layout.
    If 0 = 項番03_サービス提供年月 Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " サービス提供年月が未設定")
      エラー情報_利用者氏名 &= "平成  年  月分 "
    Else
      エラー情報_利用者氏名 &= fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月), False) & "分 "
    End If

    ' VB string "=" treats an unassigned (Nothing) String field as equal to "", so fields never
    ' loaded also count as empty here and below.
    If "" = 項番05_保険者番号 Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 保険者番号(項番05)")
    ElseIf 8 <> Len(項番05_保険者番号) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & 項番05_保険者番号)
    End If

    If "" = 項番06_被保険者番号 Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 被保険者番号(項番06)")
    ElseIf 10 <> Len(項番06_被保険者番号) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & 項番06_被保険者番号)
    End If

    エラー情報_利用者氏名 &= cV4_データ_様式_共通.Get利用者氏名_被保険者番号Dicから(項番05_保険者番号, 項番06_被保険者番号)

    ' This and every later message includes the user name looked up by insurer and insured number
    ' just above.
    If "" = 項番01_交換情報識別番号 Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
    End If

    If "" = 項番04_事業所番号 Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 事業所番号(項番04)")
    End If

    If mAdo.isNullDate(項番13_生年月日) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 生年月日(項番13)")
    End If

    ' Only an empty code is flagged; no list of allowed values is checked for this field.
    If "" = 項番14_性別コード Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B2") & " 性別が不正：" & 項番14_性別コード)
    End If

    If "" = 項番15_要介護状態区分コード Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 要介護度(項番15)")
    ElseIf ("12" <> 項番15_要介護状態区分コード) AndAlso ("13" <> 項番15_要介護状態区分コード) AndAlso ("11" <> 項番15_要介護状態区分コード) AndAlso ("21" <> 項番15_要介護状態区分コード) AndAlso ("22" <> 項番15_要介護状態区分コード) AndAlso ("23" <> 項番15_要介護状態区分コード) AndAlso ("24" <> 項番15_要介護状態区分コード) AndAlso ("25" <> 項番15_要介護状態区分コード) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QA") & " 要介護度が不正：" & 項番15_要介護状態区分コード)
    End If

    ' Empty is allowed here; only a value other than "1" or "2" is flagged.
    If ("" <> 項番16_旧措置入所者特例コード) AndAlso ("1" <> 項番16_旧措置入所者特例コード) AndAlso ("2" <> 項番16_旧措置入所者特例コード) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 旧措置入所者特例コードが不正：" & 項番16_旧措置入所者特例コード)
    End If

    If mAdo.isNullDate(項番17_認定有効期間_開始年月日) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 認定有効期間_開始(項番17)")
    ElseIf fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月), 1) <= 項番17_認定有効期間_開始年月日 Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("PD") & " 認定有効期間_開始が次月以降：" & fc.d日付関係.和暦YM(項番17_認定有効期間_開始年月日, False))
    End If

    If mAdo.isNullDate(項番18_認定有効期間_終了年月日) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 認定有効期間_終了(項番18)")
    ElseIf 項番18_認定有効期間_終了年月日 < fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("PD") & " 認定有効期間_終了：" & fc.d日付関係.和暦YM(項番18_認定有効期間_終了年月日, False))
    End If

    ' Forms two, three and four share the care-plan checks; the start and stop checks inside apply
    ' to form two alone.
    If (m伝送様式_タイプ = en.伝送様式_タイプ.様式第二) OrElse (m伝送様式_タイプ = en.伝送様式_タイプ.様式第三) OrElse (m伝送様式_タイプ = en.伝送様式_タイプ.様式第四) Then
      If (Not mIs居宅療養管理指導データのみ) AndAlso ("" = 項番19_居宅サービス計画_作成区分コード) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " " & IIf(mIs予防, "介護予防", "居宅") & "サービス計画作成区分コード(項番19)")
      End If
      ' A creation code other than "2" needs an office number. The ElseIf is reached for code "2"
      ' (or when only management-guidance data applies), and there a filled office number is
      ' flagged instead.
      If (Not mIs居宅療養管理指導データのみ) AndAlso ("2" <> 項番19_居宅サービス計画_作成区分コード) Then
        If "" = 項番20_居宅サービス計画_事業所番号 Then
          mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " " & IIf(mIs予防, "介護予防", "居宅") & "サービス計画事業所番号(項番20)")
        End If
      ElseIf (Not mIs居宅療養管理指導データのみ) AndAlso ("" <> 項番20_居宅サービス計画_事業所番号) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B1") & " " & IIf(mIs予防, "介護予防", "居宅") & "サービス計画事業所番号(項番20)")
      End If

      If m伝送様式_タイプ = en.伝送様式_タイプ.様式第二 Then
        If (Not mAdo.isNullDate(項番22_中止年月日)) AndAlso ("" = 項番23_中止理由_入所前の状況コード) Then
          mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BJ") & " サービス中止年月日が指定されているが、中止理由が未設定")
        End If
        ' Start and stop are compared only when both are set, so a stop date alone never triggers
        ' this message.
        If (Not mAdo.isNullDate(項番21_開始年月日)) AndAlso (Not mAdo.isNullDate(項番22_中止年月日)) Then
          If 項番22_中止年月日 < 項番21_開始年月日 Then
            mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BJ") & " サービス中止年月日が開始年月日よりも過去： " & _
                            "開始=" & fc.d日付関係.和暦YMD(項番21_開始年月日, False) & " 中止=" & fc.d日付関係.和暦YMD(項番22_中止年月日, False))
          End If
        End If
        ' Start may be any date up to the last day of the provision month, and a stop date may be
        ' any date from its first day; anything outside that range is reported with the raw month
        ' value.
        If (Not mAdo.isNullDate(項番21_開始年月日)) AndAlso (fc.d日付関係.西暦YM_Int2Date月末(項番03_サービス提供年月) < 項番21_開始年月日) Then
          mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("EA") & " サービス開始年月日がサービス提供年月よりも未来： " & _
                          "開始=" & fc.d日付関係.和暦YMD(項番21_開始年月日, False) & " 提供年月=" & 項番03_サービス提供年月)
        End If
        If (Not mAdo.isNullDate(項番22_中止年月日)) AndAlso (項番22_中止年月日 < fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月)) Then
          mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("EA") & " サービス中止年月日がサービス提供年月よりも過去： " & _
                          "中止=" & fc.d日付関係.和暦YMD(項番22_中止年月日, False) & " 提供年月=" & 項番03_サービス提供年月)
        End If
      End If
    End If

    ' The admission checks apply to forms six, eight and nine.
    If (m伝送様式_タイプ = en.伝送様式_タイプ.様式第八) OrElse (m伝送様式_タイプ = en.伝送様式_タイプ.様式第九) OrElse (m伝送様式_タイプ = en.伝送様式_タイプ.様式第六) Then
      If "" = 項番23_中止理由_入所前の状況コード Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 入所(院)前の状況が未設定")
      End If

      If mAdo.isNullDate(項番24_入所年月日) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 入所年月日が未設定")
      Else
        ' Compares year-month integers, so an admission later in the same month passes and only a
        ' later month is flagged; e.g. month 202404 with admission 2024/05/02 gives 202405 and
        ' fails.
        If 項番03_サービス提供年月 < fc.d日付関係.西暦YM_Int(項番24_入所年月日) Then
          mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 入所年月日が提供年月以降 " & _
                          "提供年月=" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月), False) & " 入所年月日=" & fc.d日付関係.和暦YMD(項番24_入所年月日, False))
        End If
      End If
      ' Discharge date and post-discharge status must be both set or both empty. The third branch
      ' therefore runs only when both are set, and it flags a discharge month earlier than the
      ' provision month.
      If (Not mAdo.isNullDate(項番25_退所年月日)) AndAlso ("" = 項番28_退所後の状態コード) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BJ") & " 退所年月日が指定されているが、退所後の状態が未設定")
      ElseIf mAdo.isNullDate(項番25_退所年月日) AndAlso ("" <> 項番28_退所後の状態コード) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BJ") & " 退所年月日が未指定なのに、退所後の状態が指定されている")
      ElseIf (Not mAdo.isNullDate(項番25_退所年月日)) Then
        If 項番03_サービス提供年月 > fc.d日付関係.西暦YM_Int(項番25_退所年月日) Then
          mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 退所年月日が提供年月以前 " & _
                          "提供年月=" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月), False) & " 退所年月日=" & fc.d日付関係.和暦YMD(項番25_退所年月日, False))
        End If
      End If
      
      If (Not mAdo.isNullDate(項番24_入所年月日)) AndAlso (Not mAdo.isNullDate(項番25_退所年月日)) Then
        If 項番25_退所年月日 < 項番24_入所年月日 Then
          mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BJ") & " 退所年月日が入所年月日よりも過去： " & _
                          "開始=" & fc.d日付関係.和暦YMD(項番24_入所年月日, False) & " 中止=" & fc.d日付関係.和暦YMD(項番25_退所年月日, False))
        End If
      End If
    End If

    ' At least one of the four rates must be non-zero.
    If (項番29_保険給付率 = 0) AndAlso (項番30_公費1給付率 = 0) AndAlso (項番31_公費2給付率 = 0) AndAlso (項番32_公費3給付率 = 0) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("T0") & " 保険給付率が未設定<保険給付率と公費給付率が共に０>")
    End If

    ' For each of subsidies 1 to 3, the burden and recipient numbers must be both filled or both
    ' empty.
    If ("" <> 項番07_公費1負担者番号) AndAlso ("" = 項番08_公費1受給者番号) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費1の負担者番号と受給者番号が矛盾<公費負担者番号=" & 項番07_公費1負担者番号 & "と受給者番号=" & 項番08_公費1受給者番号 & ">")
    ElseIf ("" = 項番07_公費1負担者番号) AndAlso ("" <> 項番08_公費1受給者番号) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費1の負担者番号と受給者番号が矛盾<公費負担者番号=" & 項番07_公費1負担者番号 & "と受給者番号=" & 項番08_公費1受給者番号 & ">")
    End If
    If ("" <> 項番09_公費2負担者番号) AndAlso ("" = 項番10_公費2受給者番号) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費2の負担者番号と受給者番号が矛盾<公費負担者番号=" & 項番09_公費2負担者番号 & "と受給者番号=" & 項番10_公費2受給者番号 & ">")
    ElseIf ("" = 項番09_公費2負担者番号) AndAlso ("" <> 項番10_公費2受給者番号) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費2の負担者番号と受給者番号が矛盾<公費負担者番号=" & 項番09_公費2負担者番号 & "と受給者番号=" & 項番10_公費2受給者番号 & ">")
    End If
    If ("" <> 項番11_公費3負担者番号) AndAlso ("" = 項番12_公費3受給者番号) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費3の負担者番号と受給者番号が矛盾<公費負担者番号=" & 項番11_公費3負担者番号 & "と受給者番号=" & 項番12_公費3受給者番号 & ">")
    ElseIf ("" = 項番11_公費3負担者番号) AndAlso ("" <> 項番12_公費3受給者番号) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費3の負担者番号と受給者番号が矛盾<公費負担者番号=" & 項番11_公費3負担者番号 & "と受給者番号=" & 項番12_公費3受給者番号 & ">")
    End If
    ' A burden number requires a non-zero rate, and a rate requires a burden number. Format shows
    ' the rate as e.g. "000.0" for 0.
    If ("" <> 項番07_公費1負担者番号) AndAlso (0 = 項番30_公費1給付率) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費1情報が矛盾<公費負担者番号=" & 項番07_公費1負担者番号 & "と公費給付率=" & Format(項番30_公費1給付率, "000.0") & ">")
    ElseIf ("" = 項番07_公費1負担者番号) AndAlso (0 <> 項番30_公費1給付率) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費1情報が矛盾<公費負担者番号=" & 項番07_公費1負担者番号 & "と公費給付率=" & Format(項番30_公費1給付率, "000.0") & ">")
    End If
    If ("" <> 項番09_公費2負担者番号) AndAlso (0 = 項番31_公費2給付率) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費2情報が矛盾<公費負担者番号=" & 項番09_公費2負担者番号 & "と公費給付率=" & Format(項番31_公費2給付率, "000.0") & ">")
    ElseIf ("" = 項番09_公費2負担者番号) AndAlso (0 <> 項番31_公費2給付率) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費2情報が矛盾<公費負担者番号=" & 項番09_公費2負担者番号 & "と公費給付率=" & Format(項番31_公費2給付率, "000.0") & ">")
    End If
    If ("" <> 項番11_公費3負担者番号) AndAlso (0 = 項番32_公費3給付率) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費3情報が矛盾<公費負担者番号=" & 項番11_公費3負担者番号 & "と公費給付率=" & Format(項番32_公費3給付率, "000.0") & ">")
    ElseIf ("" = 項番11_公費3負担者番号) AndAlso (0 <> 項番32_公費3給付率) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費3情報が矛盾<公費負担者番号=" & 項番11_公費3負担者番号 & "と公費給付率=" & Format(項番32_公費3給付率, "000.0") & ">")
    End If

    ' Insured numbers starting with "H" need subsidy 1's burden number to start with "12" and the
    ' insurance rate and claim to be zero. Subsidy 1's rate must be exactly 100 with a non-zero
    ' claim.
    If "H" = Mid(項番06_被保険者番号, 1, 1) Then
      If "12" <> Mid(項番07_公費1負担者番号, 1, 2) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("T8") & " 生活保護の公費が未設定<生保単独受給者>")
      End If
      If (項番29_保険給付率 <> 0) OrElse (項番34_合計_保険_請求額 <> 0) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("T5"))
      End If
      If (0 = 項番30_公費1給付率) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("T8"))
      End If
      ' A subsidy-1 rate of 0 fails both this and the check above, giving two messages.
      If (100 <> 項番30_公費1給付率) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TC"))
      End If
      If (0 = 項番40_合計_公費1_請求額) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TQ"))
      End If
    Else
      ' AndAlso binds tighter than OrElse, so each line is one range test. Any subsidy rate from 1
      ' to 90 fails, while 0, 95 or 100 passes.
      If (0 < 項番30_公費1給付率) AndAlso (項番30_公費1給付率 <= 90) OrElse
         (0 < 項番31_公費2給付率) AndAlso (項番31_公費2給付率 <= 90) OrElse
         (0 < 項番32_公費3給付率) AndAlso (項番32_公費3給付率 <= 90) Then
        mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TC"))

      End If
    End If

    ' At least one of the four unit totals must be non-zero.
    If (項番33_合計_保険_サービス単位数 = 0) AndAlso (項番39_合計_公費1_サービス単位数 = 0) AndAlso (項番45_合計_公費2_サービス単位数 = 0) AndAlso (項番51_合計_公費3_サービス単位数 = 0) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険サービス単位数が未設定<保険単位数と公費単位数が共に０>")
    End If
    ' The insurance user-burden total is not among the amounts tested, so a record with only that
    ' amount still fails.
    If (項番34_合計_保険_請求額 = 0) AndAlso (項番40_合計_公費1_請求額 = 0) AndAlso (項番41_合計_公費1_本人負担額 = 0) AndAlso
       (項番46_合計_公費2_請求額 = 0) AndAlso (項番47_合計_公費2_本人負担額 = 0) AndAlso (項番52_合計_公費3_請求額 = 0) AndAlso (項番53_合計_公費3_本人負担額 = 0) Then
      mエラー情報.Add(エラー情報_利用者氏名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険請求額が未設定<保険請求額と公費請求額が共に０>")
    End If
  End Sub

  '========================================================================================================================================
  ' v_伝送基本Hへ差込のためにそれぞれの項目をオブジェクトへ設定及びチェック
  '------------------------------------------------------------------------------------------------------------------------------------------
  Private Shared mPublicFieldList() As FieldInfo = {}
  ''' <summary>
  ''' Fills the cached array once, by reflecting over a new throwaway instance. The empty array
  ''' gives UBound -1, which triggers that first fill. Field order does not matter to callers here
  ''' because each column index comes from the field name.
  ''' </summary>
  Public Shared ReadOnly Property MyPublicFieldList() As FieldInfo()
    Get
      If (UBound(mPublicFieldList) < 0) Then
        mPublicFieldList = (New c伝送データ_01_基本情報).GetType().GetFields()
      End If
      Return (mPublicFieldList)
    End Get
  End Property

  ''' <summary>
  ''' Fills every numbered field from the column list and returns the raw service start and stop
  ''' dates plus the number of service days inside the provision month. It then validates the
  ''' record. The list must reach at least index 57, because 項番56 reads column 57.
  ''' </summary>
  Public Sub Set項目とエラーチェック(ByVal i出力データList As List(Of String), ByRef o基本情報_サービス提供可能上限日数 As Integer, ByRef o基本情報_サービス開始日 As Date, ByRef o基本情報_サービス中止日 As Date)
    '========================================================================================================================================
    Dim lst As List(Of String) = i出力データList
    Dim d開始日 As Date
    Dim d中止日 As Date

    For Each fld As FieldInfo In MyPublicFieldList
      Dim fi As FieldInfo = fld

      ' Any public field whose name lacks "項番" is skipped.
      If (InStr(fi.Name, "項番") = 0) Then Continue For 'レコード区分の埋め込ではない
      ' Characters 3 and 4 of the name are the item number. For 項番15 that is "15", so the value
      ' comes from list index 16.
      Dim strValue As String = lst(1 + fc.ToInt(Mid(fi.Name, 3, 2), False))

      If (fi.FieldType.Name = "Int32") Then
        fld.SetValue(Me, fc.ToInt(strValue, True))
      ElseIf (fi.FieldType.Name = "DateTime") Then
        ' An eight-digit value such as "20240105" is reshaped to "2024/01/05" so that IsDate and
        ' CDate can read it. Other text is passed through as is.
        If (IsNumeric(strValue)) AndAlso (Len(strValue) = 8) Then
          strValue = Left(strValue, 4) & "/" & Mid(strValue, 5, 2) & "/" & Right(strValue, 2)
        End If
        If IsDate(strValue) Then
          fld.SetValue(Me, CDate(strValue))
        Else
          ' Unreadable or empty dates become Date.MinValue, which the checks then test for through
          ' mAdo.isNullDate.
          fld.SetValue(Me, Date.MinValue)
        End If
      Else
        fld.SetValue(Me, strValue)
      End If
    Next

    m伝送様式_タイプ = en.伝送様式_タイプ.様式第二
    ' Index 2 is the column that 項番01 was loaded from above.
    If (lst(2) = "7132") Then
      mIs予防 = True
    End If

    ' The caller gets the dates exactly as loaded, unset or not; only the local copies are clamped
    ' below.
    o基本情報_サービス開始日 = 項番21_開始年月日
    o基本情報_サービス中止日 = 項番22_中止年月日
    d開始日 = o基本情報_サービス開始日
    d中止日 = o基本情報_サービス中止日
    ' A missing start, or one before the month, becomes the first day of the provision month. A
    ' missing stop, or one after the month, becomes the last day.
    If (mAdo.isNullDate(d開始日)) OrElse (o基本情報_サービス開始日 < fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月)) Then
      d開始日 = fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月)
    End If
    If (mAdo.isNullDate(d中止日)) OrElse (fc.d日付関係.西暦YM_Int2Date月末(項番03_サービス提供年月) < o基本情報_サービス中止日) Then
      d中止日 = fc.d日付関係.西暦YM_Int2Date月末(項番03_サービス提供年月)
    End If
    ' The count includes both end days. Example: month 202404, start 2024/04/10 and no stop clamp
    ' to 04/10 to 04/30, which gives 20 + 1 = 21 days. With neither date set the count is 30.
    o基本情報_サービス提供可能上限日数 = DateDiff(DateInterval.Day, d開始日, d中止日) + 1

    エラーチェック() 'データ項目設定後でないとチェックできない
  End Sub

End Class

' Builds the welfare-equipment usage-plan report from a plan data object and its print options.
' The constructor fills the header fields and binds the selected-equipment table as the report's
' DataSource, so the Detail section repeats once per equipment row. It also fills or blanks the
' optional management-number and own-office sections. The setLabel overloads shrink fonts
' according to the byte length of the text: the constructor calls them once for header fields, and
' Detail_BeforePrint calls them again for each row. getShortenAddress trims the office address to
' a byte budget.
Imports FcReports

Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_利用計画
  Inherits FcReports.レポート_base

  Public Sub New()

    ' この呼び出しはデザイナーで必要です。
    InitializeComponent()

  End Sub

  Public Sub New(ByVal データ As cデータ_サービス計画_提供サービス計画書_福祉用具, ByVal 印刷オプション As cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション)

    ' この呼び出しはデザイナーで必要です。
    InitializeComponent()

    Dim F付き_予定納品日 As String
    Dim wUser As cCashRiyosya
    With データ
      ' When the flag is off, Txt管理番号 keeps whatever text the designer gave it.
      If 印刷オプション.Is管理番号印刷 Then
        Me.Txt管理番号.Text = ._管理番号
      Else
      End If

      Me.Txt作成日.Text = fc.d日付関係.和暦YMD(.作成日, False)
      Me.Txt作成者.Text = .作成者
      setLabel(Txt作成者, Txt作成者.Text, 7.0!, 3.8!, 24)

      ' The user's name is read from the cache using the currently selected user key, not from
      ' データ, and the suppression flag is passed so the name can be masked.
      wUser = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
      Me.Txtご利用者.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, wUser.simei, 0)
      setLabel(Txtご利用者, Txtご利用者.Text, 9.0!, 4.3!, 21)
      ' The honorific copies the name's font so both stay the same size after setLabel shrinks it.
      txt様.Font = Txtご利用者.Font

      Me.Txt生活全般の解決すべき課題.Text = .生活全般の解決すべき課題
      Me.Txt福祉用具利用目標.Text = .福祉用具利用目標
      If Not mAdo.isNullDate(.納入予定日) Then
        F付き_予定納品日 = fc.d日付関係.和暦YMD(.納入予定日, False)
        ' The era year is taken as the first four characters, the month as characters 5–6 and the
        ' day as 8–9 (zero-based), so these cuts depend on the fixed layout returned by 和暦YMD.
        Me.Lbl納入予定日_和暦年.Text = F付き_予定納品日.Substring(0, 4)
        Me.Lbl納入予定日_月.Text = F付き_予定納品日.Substring(5, 2)
        Me.Lbl納入予定日_日.Text = F付き_予定納品日.Substring(8, 2)
      Else
        Lbl納入予定日_和暦年.Text = ""
        Lbl納入予定日_月.Text = ""
        Lbl納入予定日_日.Text = ""
      End If
      Me.Txt留意点.Text = .留意点

      データ_DataTable = .選定福祉用具リスト.Get_印刷データテーブル()
      ' Each row of this table produces one Detail pass, and each pass fires Detail_BeforePrint.
      Me.DataSource = データ_DataTable

      If 印刷オプション.Is自社情報印刷 Then
        Dim svc事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_17)
        Me.Lbl法人名称.Text = svc事業所.GetKobetuMeisyo(設定種類.提供票_福祉用具利用計画)
        ' Under 38 bytes or fewer the font is 9pt, from 39 to 50 bytes it is 6.8pt, and above 50
        ' bytes it is 5pt.
        setLabel(Lbl法人名称, Lbl法人名称.Text, 9.0!, 6.8!, 5.0!, 38, 50)
        Me.Lbl住所.Text = "〒" + svc事業所.住所_郵便番号 + "　" + svc事業所.住所_都道府県 + svc事業所.住所_市区町村 + svc事業所.住所_その他 + svc事業所.住所_その他2
        Me.Lbl住所.Text = getShortenAddress(Lbl住所.Text, 160)
        Me.LblTel.Text = svc事業所.TEL
        Me.LblFax.Text = svc事業所.FAX
      Else
        Lbl法人名称.Text = ""
        Lbl住所.Text = ""
        LblTel.Text = ""
        LblFax.Text = ""
      End If
      Me.lbl同意欄.Text = 印刷オプション.同意欄文言
      setLabel(lbl同意欄, lbl同意欄.Text, 12.0!, 9.7!, 84)
    End With
  End Sub

  ''' <summary>
  ''' This runs before every detail row renders, so each model field is sized by that row's own
  ''' bound text.
  ''' </summary>
  Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
    setLabel(Txt機種型式1, Txt機種型式1.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式2, Txt機種型式2.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式3, Txt機種型式3.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式4, Txt機種型式4.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式5, Txt機種型式5.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式6, Txt機種型式6.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式7, Txt機種型式7.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式8, Txt機種型式8.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式9, Txt機種型式9.Text, 9.0, 5.4, 36)
    setLabel(Txt機種型式10, Txt機種型式10.Text, 9.0, 5.4, 36)

  End Sub

  ''' <summary>
  ''' 文字サイズを文字数で判断する
  ''' </summary>
  Private Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.TextBox, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, ByVal splitIndex As Integer)
    ' Byte length is used rather than character count, so full-width text reaches the threshold
    ' sooner. For example, 30 bytes against a split of 24 selects smallerSize.
    Dim index As Integer = fc.s文字関係.ByteLengthFromString(checkedText)
    If index > splitIndex Then
      lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
    Else
      lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
    End If
  End Sub

  ''' <summary>
  ''' 文字サイズを文字数で判断する
  ''' </summary>
  Private Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.Label, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, ByVal splitIndex As Integer)
    Dim index As Integer = fc.s文字関係.ByteLengthFromString(checkedText)
    If index > splitIndex Then
      lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
    Else
      lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
    End If
  End Sub

  ''' <summary>
  ''' 文字サイズを文字数で判断する
  ''' </summary>
  Private Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.Label, ByVal checkedText As String, ByVal Size1 As Single, ByVal Size2 As Single, ByVal Size3 As Single, ByVal splitIndex1 As Integer, ByVal splitIndex2 As Integer)
    Dim index As Integer = fc.s文字関係.ByteLengthFromString(checkedText)
    ' The larger threshold is tested first so that text longer than both splits gets the smallest
    ' size.
    If index > splitIndex2 Then
      lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, Size3)
    ElseIf index > splitIndex1 Then
      lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, Size2)
    Else
      lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, Size1)
    End If
  End Sub

  ' 文字列の左側からbyte数分を返し、その後ろに三点リーダーを付加する
  Private Function getShortenAddress(ByVal value As String, ByVal strLength As Integer) As String
    Dim retVal As String = value

    ' bytesize（SJIS）がstrLength以下なら元の文字列を返す
    If fc.s文字関係.ByteLengthFromString(retVal) <= strLength Then
      Return retVal
    End If

    ' 左からstrLength-3バイトまでの文字を取得する
    Dim sb As New System.Text.StringBuilder
    For i As Integer = 0 To retVal.Length - 1
      ' The check comes before each append. With strLength 160, copying stops once 157 or more
      ' bytes are collected, and a final two-byte character may push the total to 158.
      If fc.s文字関係.ByteLengthFromString(sb.ToString) >= strLength - 3 Then
        Exit For
      End If
      sb.Append(retVal.Chars(i))
    Next

    ' 末尾に三点リーダーを追加して返す
    sb.Append("…")

    Return sb.ToString
  End Function

End Class

' Windows Forms dialog that builds a sample user entry. It invents a name, reading, gender and
' birth date from the current clock. On load it makes sure a provider record exists for services
' 43 and 46, lists matching providers in ComboBox5, and then fills the name and service-type
' controls. The load handler and s_show氏名情報 write the text boxes while isIgnoreTextChanged is set.
' Otherwise a shared TextChanged handler copies the four name boxes back into sei, seiKana, mei
' and meiKana, so those fields always follow what the user last typed or what was last generated.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents btn複合型サービス As System.Windows.Forms.Button

    ''' <summary>
    ''' Current name parts and generated gender and birth date. s_show氏名情報 sets them, and
    ''' txt姓名やカナ_Changed overwrites the four name fields whenever the user edits a box.
    ''' </summary>
    Private sei As String
    Private seiKana As String
    Private mei As String
    Private meiKana As String
    Private seibetu As String
    Private birth As Date


#Region "職員情報と一般ヘルパーを支援事業所に登録する"

#End Region

    ''' <summary>
    ''' Indexed by service-type number, taken from the numeric suffix of 自社 field names. An index
    ''' holds the provider key registered for that service, if any.
    ''' </summary>
    Private mサービス種類_FK_事業所() As String
    ''' <summary>
    ''' Cached by s_create_13訪問看護_定期巡回_データ on first use, so the provider query runs once per dialog
    ''' instance.
    ''' </summary>
    Private m居宅支援事業所情報 As cCashJigyosyo


    ''' <summary>
    ''' 該当テキストボックスのマークを反映する
    ''' </summary>
    Private WithEvents m姓ふりがな As IMEComp.Furigana
    ''' <summary>
    ''' 該当テキストボックスのマークを反映する
    ''' </summary>
    Private WithEvents m名ふりがな As IMEComp.Furigana


    ''' <summary>
    ''' True while code fills the name boxes, so the shared TextChanged handler neither clears the
    ''' kana boxes nor copies half-filled values into the name fields.
    ''' </summary>
    Private isIgnoreTextChanged As Boolean
    Private Sub s_showサービス種類()
        Dim rec As New cデータ_登録_自社情報
        ' Every 自社 row is read. When there are several rows, a later row's values overwrite an
        ' earlier row's at the same index.
        For Each adoObj As cAdo In New SelectAll("M_登録情報_自社", "", "", fc.AdoObj_Seq)
            adoObj.Load_1レコード(rec, rec.GetType.GetFields)
            For Each Fld As Reflection.FieldInfo In rec.GetType.GetFields
                Dim FieldNameFoamat As String = "自己_PK_事業所_"
                If 0 < InStr(Fld.Name, FieldNameFoamat) Then
                    ' The text after the prefix becomes the index. For example, field 自己_PK_事業所_43
                    ' stores its value at index 43.
                    Me.mサービス種類_FK_事業所(fc.ToInt(Mid(Fld.Name, Len(FieldNameFoamat) + 1), False)) = Fld.GetValue(rec)
                End If
            Next
        Next

        For Each ctl As Control In Me.GroupBox5.Controls
            If TypeOf (ctl) Is CheckBox Then
                Dim ckb As CheckBox = TryCast(ctl, CheckBox)
                ' Each checkbox caption must be a service number that is a valid index into the
                ' array.
                Dim serviceId As Integer = fc.ToInt(ckb.Text, False)
                ckb.Checked = mサービス種類_FK_事業所(serviceId) <> ""
                ' Services that already have a provider are shown checked and locked, so the
                ' toggle button cannot uncheck them.
                ckb.Enabled = Not ckb.Checked
            End If
        Next
    End Sub

    Private Sub s_evサービス種類ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        For Each ctl As Control In Me.GroupBox5.Controls
            If TypeOf (ctl) Is CheckBox Then
                Dim ckb As CheckBox = TryCast(ctl, CheckBox)
                If ckb.Enabled = True Then
                    ' Only unlocked boxes change. A caption containing "する" means check all, and
                    ' any other caption means uncheck all.
                    ckb.Checked = (0 < InStr(CType(sender, Control).Text, "する"))
                End If
            End If
        Next
        ' The caption flips after each press, so the next press does the opposite.
        If 0 < InStr(CType(sender, Control).Text, "する") Then
            CType(sender, Control).Text = "全てチェックしない"
        Else
            CType(sender, Control).Text = "全てチェックする"
        End If
    End Sub


    Private Sub s_show氏名情報()
        Me.isIgnoreTextChanged = True

        '漢字姓名に、下２桁、ひらがな姓名に前２桁をセット
        Me.sei = ""
        Me.mei = ""
        Me.seiKana = ""
        Me.meiKana = ""
        ' sWork is the current timestamp as YYYYMMDDHHMMSS. Characters 9–10 are hours, 11–12
        ' minutes and 13–14 seconds.
        Dim sWork As String = fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日)

        ' The string comparison looks at the last timestamp digit. Digits 5–9 give 男性 and 0–4 give
        ' 女性, so a time ending in 37 gives 男性.
        Me.seibetu = IIf("4" < Mid(sWork, Len(sWork)), "男性", "女性")
        Me.Label6.Text = Me.seibetu

        Dim iTmp As Integer
        ' The last character of the ComboBox1 item is narrowed to half-width and parsed. It
        ' indexes the six-entry numeral arrays, so it must be 0–5.
        iTmp = fc.ToInt(StrConv(Mid(CStr(Me.ComboBox1.SelectedItem), Len(CStr(Me.ComboBox1.SelectedItem))), VbStrConv.Narrow), False)
        Me.mei = New String() {"零", "一", "二", "三", "四", "五"}(iTmp)
        Me.meiKana = ""
        If Me.seibetu = "男性" Then
            Me.mei = Me.mei & "郎"
            ' Inside this branch the IIf always takes the male reading. With iTmp = 3, mei becomes
            ' 三郎 and meiKana becomes ｻﾌﾞﾛｳ.
            Me.meiKana = Me.meiKana & IIf(Me.seibetu = "男性", New String() {"ｾﾞﾛ", "ｲﾁ", "ｼﾞ", "ｻﾌﾞ", "ｼ", "ｺﾞ"}(iTmp) & "ﾛｳ", New String() {"ﾚｲ", "ｲﾁ", "ﾌﾐ", "ﾐﾂ", "ﾖｼ", "ｲﾂ"}(iTmp) & "ｺ")
        Else
            Me.mei = Me.mei & "子"

            ' Inside this branch the IIf always takes the female reading. With iTmp = 3, mei
            ' becomes 三子 and meiKana becomes ﾐﾂｺ.
            Me.meiKana = Me.meiKana & IIf(Me.seibetu = "男性", New String() {"ｾﾞﾛ", "ｲﾁ", "ｼﾞ", "ｻﾌﾞ", "ｼ", "ｺﾞ"}(iTmp) & "ﾛｳ", New String() {"ﾚｲ", "ｲﾁ", "ﾌﾐ", "ﾐﾂ", "ﾖｼ", "ｲﾂ"}(iTmp) & "ｺ")
        End If
        Me.TextBox4.Text = Me.meiKana
        Me.TextBox5.Text = Me.mei

        ' Year = (hours + seconds) mod 10 + 2, month = (minutes + seconds) mod 11 + 1, and day =
        ' seconds mod 27 + 1. The day therefore stays between 1 and 27. At 14:30:25 this gives
        ' 昭和11年1月26日. The string is converted to Date implicitly.
        Me.birth = "昭和" & (fc.ToInt(Mid(sWork, 9, 2), False) + fc.ToInt(Mid(sWork, 13, 2), False)) Mod 10 + 2 & "年" & (fc.ToInt(Mid(sWork, 11, 2), False) + fc.ToInt(Mid(sWork, 13, 2), False)) Mod 11 + 1 & "月" & fc.ToInt(Mid(sWork, 13, 2), False) Mod 27 + 1 & "日"
        Me.Label7.Text = fc.d日付関係.和暦YMD(Me.birth, False)

        ' The part of the time string from the seventh character onward picks the starting
        ' surname. It must stay below the length of sList.
        Dim x As Integer = fc.ToInt(Mid(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), 7), False)

        Dim i As Integer
        ' sList and sKanaList are parallel arrays: each kanji entry pairs with the reading at the
        ' same position. Any edit must keep the two lists aligned.
        Dim sList() As String = New String() {"青木", "井上", "内田", "遠藤", "小川", "川田", "木下", "工藤", "児玉", "佐藤", "渋谷", "鈴木", "瀬戸", "園田", "高木", "千葉", "土屋", "寺田", "遠山", "内藤", "西村", "沼田", "根本", "野沢", "服部", "平井", "藤田", "別所", "本田", "前川", "三浦", "村井", "目黒", "森口", "山田", "結城", "吉田", "渡辺", "北海", "青森", "秋田", "岩手", "山形", "福島", "宮城", "栃木", "群馬", "茨城", "埼玉", "千葉", "東京", "神奈川", "新潟", "富山", "石川", "福井", "山梨", "長野", "岐阜", "静岡", "愛知", "三重", "滋賀", "京都", "大阪", "兵庫", "奈良", "和歌山", "鳥取", "島根", "岡山", "広島", "山口", "徳島", "愛媛", "香川", "高知", "福岡", "佐賀", "宮崎", "熊本", "鹿児島", "沖縄", "長崎", "大分", "麻生", "多摩", "川崎", "中原", "宮前", "春", "夏", "秋", "冬", "東", "西", "南", "北"}
        Dim sKanaList() As String = New String() {"ｱｵｷ", "ｲﾉｳｴ", "ｳﾁﾀﾞ", "ｴﾝﾄﾞｳ", "ｵｶﾞﾜ", "ｶﾜﾀﾞ", "ｷﾉｼﾀ", "ｸﾄﾞｳ", "ｺﾀﾞﾏ", "ｻﾄｳ", "ｼﾌﾞﾔ", "ｽｽﾞｷ", "ｾﾄ", "ｿﾉﾀﾞ", "ﾀｶｷﾞ", "ﾁﾊﾞ", "ﾂﾁﾔ", "ﾃﾗﾀﾞ", "ﾄｳﾔﾏ", "ﾅｲﾄｳ", "ﾆｼﾑﾗ", "ﾇﾏﾀ", "ﾈﾓﾄ", "ﾉｻﾞﾜ", "ﾊｯﾄﾘ", "ﾋﾗｲ", "ﾌｼﾞﾀ", "ﾍﾞｯｼｮ", "ﾎﾝﾀﾞ", "ﾏｴｶﾜ", "ﾐｳﾗ", "ﾑﾗｲ", "ﾒｸﾞﾛ", "ﾓﾘｸﾞﾁ", "ﾔﾏﾀﾞ", "ﾕｳｷ", "ﾖｼﾀﾞ", "ﾜﾀﾅﾍﾞ", "ﾎｯｶｲ", "ｱｵﾓﾘ", "ｱｷﾀ", "ｲﾜﾃ", "ﾔﾏｶﾞﾀ", "ﾌｸｼﾏ", "ﾐﾔｷﾞ", "ﾄﾁｷﾞ", "ｸﾞﾝﾏ", "ｲﾊﾞﾗｷ", "ｻｲﾀﾏ", "ﾁﾊﾞ", "ﾄｳｷｮｳ", "ｶﾅｶﾞﾜ", "ﾆｲｶﾞﾀ", "ﾄﾔﾏ", "ｲｼｶﾜ", "ﾌｸｲ", "ﾔﾏﾅｼ", "ﾅｶﾞﾉ", "ｷﾞﾌ", "ｼｽﾞｵｶ", "ｱｲﾁ", "ﾐｴ", "ｼｶﾞ", "ｷｮｳﾄ", "ｵｵｻｶ", "ﾋｮｳｺﾞ", "ﾅﾗ", "ﾜｶﾔﾏ", "ﾄｯﾄﾘ", "ｼﾏﾈ", "ｵｶﾔﾏ", "ﾋﾛｼﾏ", "ﾔﾏｸﾞﾁ", "ﾄｸｼﾏ", "ｴﾋﾒ", "ｶｶﾞﾜ", "ｺｳﾁ", "ﾌｸｵｶ", "ｻｶﾞ", "ﾐﾔｻﾞｷ", "ｸﾏﾓﾄ", "ｶｺﾞｼﾏ", "ｵｷﾅﾜ", "ﾅｶﾞｻｷ", "ｵｵｲﾀ", "ｱｻｵ", "ﾀﾏ", "ｶﾜｻｷ", "ﾅｶﾊﾗ", "ﾐﾔﾏｴ", "ﾊﾙ", "ﾅﾂ", "ｱｷ", "ﾌﾕ", "ﾋｶﾞｼ", "ﾆｼ", "ﾐﾅﾐ", "ｷﾀ"}
        ' The checkboxes add a prefix in front of the surname. CheckBox2 wins outright. CheckBox3
        ' can be combined with CheckBox5 to give 公減, and CheckBox5 alone gives 減.
        If Me.CheckBox2.Checked Then
            Me.sei = Me.sei & "生単"
            Me.seiKana = Me.seiKana & "ｺﾀﾝ"
        ElseIf Me.CheckBox3.Checked Then
            Me.sei = Me.sei & "公"
            Me.seiKana = Me.seiKana & "ｺ"
            If Me.CheckBox5.Checked Then
                Me.sei = Me.sei & "減"
                Me.seiKana = Me.seiKana & "ｹﾞﾝ"
            End If
        ElseIf Me.CheckBox5.Checked Then
            Me.sei = Me.sei & "減"
            Me.seiKana = Me.seiKana & "ｹﾞﾝ"
        Else
            Me.sei = Me.sei & ""
        End If

        i = 0
        Dim vTest As String = Me.sei & sList(x)
        Dim vTestKana As String = Me.seiKana & sKanaList(x)
        ' The candidate surname, prefix included, is checked against M_利用者_個人. On a match, the
        ' next candidate is the list entry at the loop index, so the search moves from the
        ' clock-chosen name to 青木, 井上 and so on. It stops at the first free candidate.
        For i = 0 To sList.Length - 1
            Dim bExist As Boolean = False
            ' Single quotes are doubled so the surname can sit inside the SQL string literal.
            For Each adoObj As cAdo In New SelectAll("M_利用者_個人", String.Format("[姓] = '{0}'", vTest.Replace("'", "''")), "", Nothing)
                bExist = True
            Next
            If bExist Then
                vTest = Me.sei & sList(i)
                vTestKana = Me.seiKana & sKanaList(i)
            Else
                Exit For
            End If
        Next
        Me.sei = vTest
        Me.seiKana = vTestKana

        Me.TextBox2.Text = vTestKana
        Me.TextBox3.Text = vTest

        Me.isIgnoreTextChanged = False
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg利用者追加_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Order matters in this handler. ComboBox1 gets its index before its SelectedIndexChanged
        ' handler is attached, so the name is generated only once, by the explicit call near the
        ' end.
        Me.OK_Button.Enabled = True

        Call Me.execトータルテスト更新_前準備()


        Me.btn複合型サービス.Enabled = False

        Me.GroupBox5.Enabled = False

        Me.m姓ふりがな = New IMEComp.Furigana(Me.TextBox3)
        Me.m名ふりがな = New IMEComp.Furigana(Me.TextBox5)
        AddHandler Me.TextBox2.TextChanged, AddressOf txt姓名やカナ_Changed
        AddHandler Me.TextBox3.TextChanged, AddressOf txt姓名やカナ_Changed
        AddHandler Me.TextBox4.TextChanged, AddressOf txt姓名やカナ_Changed
        AddHandler Me.TextBox5.TextChanged, AddressOf txt姓名やカナ_Changed

        ' The time-derived value mod 5 selects index 2–6.
        Dim x As Integer = fc.ToInt(Mid(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), 7), False) Mod 5
        Me.ComboBox1.SelectedIndex = 2 + x

        AddHandler Me.ComboBox1.SelectedIndexChanged, AddressOf Button1_Click

        AddHandler Me.CheckBox1.CheckedChanged, AddressOf evCheckBox1_Click

        '----サービス、担当サービスをセット
        Dim vServiceList(100) As Boolean
        ' vServiceList receives the authorized service flags, indexed by service number.
        Call m認証.Get新認証番号(vServiceList)
        Dim v事業所番号 As String = PropDB.FC_認証時の事業所番号(False)

        'すでに事業所が登録されているかどうか
        Dim b事業所未登録 As Boolean = True
        ' Registration counts as missing unless some cached provider has a non-empty number that
        ' differs from the self-created temporary prefix.
        For Each jigyo As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
            If jigyo Is Nothing Then
            ElseIf "" <> jigyo.事業所番号 AndAlso d被保険者証新規作成.Prefix仮事業所番号_自己作成 <> jigyo.事業所番号 Then
                b事業所未登録 = False
                Exit For
            End If
        Next


        '認証サービスに未定義の場合はサービス事業所も登録する
        Dim existSvc_介護予防訪看 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key( _
            mCashManager.認証適用後のサービス種類別自社FK_事業所List(43))
        ' A sample provider is created only under four conditions: service 43 or 46 is authorized,
        ' no real provider is registered, no provider is assigned to service 43, and the product
        ' is not the 小規模多機能 edition.
        If vServiceList(43) OrElse vServiceList(46) Then
            If b事業所未登録 Then
                If "" = existSvc_介護予防訪看.PK_サービス事業者 Then
                    If Not fc.Is小規模多機能版_認証済み Then
                        For Each adoObj As cAdo In New SelectAppend("M_登録情報_サービス事業者", fc.AdoObj_Upd)
                            Dim rec As New cデータ_登録_事業所
                            With rec
                                .更新キー = Guid.NewGuid.ToString()
                                .有効フラグ = True
                                .事業所番号 = v事業所番号
                                If "" = .事業所番号 Then
                                    ' When authentication gives no provider number, the timestamp
                                    ' from its fifth character on (MMDDHHMMSS) is used instead.
                                    .事業所番号 = Mid(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日), 5)
                                End If
                                .PK_サービス事業者 = .事業所番号 & "_0"
                                .名称 = "見本支援事業所"
                                .名称_ﾌﾘｶﾞﾅ = "ﾐﾎﾝｼｴﾝｼﾞｷﾞｮｳｼｮ"
                                .地域区分 = "7.３級地"
                                .事業区分 = "1.指定"
                                .詳細_ｻｰﾋﾞｽ計画_特別地域 = "1.なし"
                                .詳細_ｻｰﾋﾞｽ計画_特定事業所加算 = "1.なし"
                                .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域 = "1.非該当"
                                .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模 = "1.非該当"

                                ' Indexed flags 43, 46 and 99 are set, matching the 自社 fields that
                                ' are pointed at this provider below.
                                rec(43) = True
                                rec(46) = True

                                rec(99) = True
                                .住所_郵便番号 = "000-0000"
                                .住所_都道府県 = "見本県"
                                .住所_市区町村 = "見本市見本区"
                                .住所_その他 = "見本町１-２-３"
                                .住所_その他2 = "見本ビル　４Ｆ"
                                .正式名称 = "株式会社　見本"
                            End With
                            ' Append must come before SaveData_Extra and Save_1レコード so that both
                            ' write into the new row.
                            adoObj.Append()
                            Dim bIsChanged As Boolean = False
                            rec.SaveData_Extra(adoObj, bIsChanged)
                            adoObj.Save_1レコード(rec, GetType(cデータ_登録_事業所).GetFields)
                            ' mデータ_事業者 keeps the new provider's keys for the 自社 updates that
                            ' follow.
                            mデータ_事業者 = New cCashJigyosyo
                            With mデータ_事業者
                                .PK_サービス事業者 = rec.PK_サービス事業者
                                .事業所番号 = rec.事業所番号
                            End With
                        Next

                        '自社インスタンス
                        Dim bIsExist As Boolean = False
                        ' Every existing 自社 row is pointed at the new provider for services 43, 46
                        ' and 99.
                        For Each adoObj As cAdo In New SelectUpdate("M_登録情報_自社", "", fc.AdoObj_Upd)
                            bIsExist = True
                            adoObj.SetString("自己_PK_事業所_43", mデータ_事業者.PK_サービス事業者)
                            adoObj.SetString("自己_事業所番号_43", mデータ_事業者.事業所番号)

                            adoObj.SetString("自己_PK_事業所_46", mデータ_事業者.PK_サービス事業者)
                            adoObj.SetString("自己_事業所番号_46", mデータ_事業者.事業所番号)

                            adoObj.SetString("自己_PK_事業所_99", mデータ_事業者.PK_サービス事業者)
                            adoObj.SetString("自己_事業所番号_99", mデータ_事業者.事業所番号)
                            adoObj.Update()
                        Next
                        ' When no 自社 row exists, one is appended. Only its service-43 fields are
                        ' filled.
                        If Not bIsExist Then
                            For Each adoObj As cAdo In New SelectAppend("M_登録情報_自社", fc.AdoObj_Upd)
                                Dim recJisya As New cデータ_登録_自社情報
                                With recJisya
                                    .自己_PK_事業所_43 = mデータ_事業者.PK_サービス事業者
                                    .自己_事業所番号_43 = mデータ_事業者.事業所番号
                                End With
                                adoObj.Save_1レコード(recJisya, recJisya.GetType.GetFields)
                            Next
                        End If

                        ' The management dates for 自社, provider and staff information are stamped
                        ' with today's date.
                        For Each adoObj As cAdo In New SelectUpdate("K_管理情報", "", fc.AdoObj_Upd)
                            adoObj.SetDate("自社情報_更新日", fc.d日付関係.当日)
                            adoObj.SetDate("サービス事業所情報_更新日", fc.d日付関係.当日)
                            adoObj.SetDate("職員情報_更新日", fc.d日付関係.当日)
                            adoObj.Update()
                        Next

                        ' The cache is reloaded so that later lookups see the new provider.
                        Call mCashManager.ReloadCashData(False)
                    End If
                End If
            End If
        End If

        ' The service-43 provider goes first. Then every other cached provider that handles 43 or
        ' 46 is added, skipping the one already listed. Providers that handle 46 get a "(+予防あり)"
        ' suffix. Each item carries the provider key.
        With Me.ComboBox5
            If "" = existSvc_介護予防訪看.事業所番号 Then
            Else
                .Items.Add(New cComboData(existSvc_介護予防訪看.事業所番号 & " " & existSvc_介護予防訪看.GetKobetuMeisyo(43), existSvc_介護予防訪看.PK_サービス事業者))
            End If


            For Each jigyo As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                If jigyo Is Nothing Then
                    Continue For
                ElseIf Not jigyo.GetTantoService(43) AndAlso _
                    Not jigyo.GetTantoService(46) Then
                    Continue For
                ElseIf jigyo.PK_サービス事業者 = existSvc_介護予防訪看.PK_サービス事業者 Then
                    Continue For
                End If
                .Items.Add(New cComboData( _
                    jigyo.事業所番号 & " " & _
                    jigyo.GetKobetuMeisyo(43) & _
                    IIf(jigyo.GetTantoService(46), "(+予防あり)", ""), jigyo.PK_サービス事業者))
            Next
            If 0 < .Items.Count Then .SelectedIndex = 0
        End With

        ' Names are generated after the combos are filled, and service checkboxes are shown last.
        Me.s_show氏名情報()

        Me.s_showサービス種類()

    End Sub

    ''' <summary>
    ''' Reached by Button1 and, once load has wired it, by any change of ComboBox1. Each call
    ''' regenerates the whole name, gender and birth date.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Me.s_show氏名情報()
    End Sub
    Private Sub evCheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Checking CheckBox1 selects the third ComboBox2 item only when nothing is selected yet.
        ' Unchecking clears the selection.
        If Me.CheckBox1.Checked Then
            If Me.ComboBox2.SelectedItem Is Nothing Then
                Me.ComboBox2.SelectedIndex = 2
            End If
        Else
            Me.ComboBox2.SelectedItem = Nothing
        End If
    End Sub

    Private Sub m姓ふりがな_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles m姓ふりがな.Converted
        ' Each IME conversion in the kanji surname box appends its reading to the surname kana
        ' box.
        Me.TextBox2.Text &= e.FuriganaString
    End Sub
    Private Sub m名ふりがな_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles m名ふりがな.Converted
        ' Each IME conversion in the given-name box appends its reading to the given-name kana
        ' box.
        Me.TextBox4.Text &= e.FuriganaString
    End Sub

    ' すべてのTextBoxコントロールのTextChangedイベント共通ハンドラ
    Private Sub txt姓名やカナ_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.isIgnoreTextChanged Then
            Exit Sub
        End If
        Dim txt As TextBox = CType(sender, TextBox)
        If txt.Equals(Me.TextBox3) Then
            ' Emptying a kanji box also empties its kana box, so appended readings start fresh.
            If "" = txt.Text Then Me.TextBox2.Text = ""
        ElseIf txt.Equals(Me.TextBox5) Then
            If "" = txt.Text Then Me.TextBox4.Text = ""
        End If

        Me.seiKana = Me.TextBox2.Text
        Me.sei = Me.TextBox3.Text

        Me.meiKana = Me.TextBox4.Text
        Me.mei = Me.TextBox5.Text
    End Sub


    ''' <summary>
    ''' 13番目の生成ルール
    '''    訪看使用している事業所の名称のひとつ
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <remarks></remarks>
    Private Function s_create_13訪問看護_定期巡回_データ(ByVal adoObj As cAdo) As Boolean

        ' Staff and insurer data are created on demand before the provider lookup. A False return
        ' aborts the caller, and True also covers users that are skipped.
        If mデータ_職員 Is Nothing Then s_create職員情報_ケアマネジャー(adoObj)
        If mデータ_保険者 Is Nothing Then s_create保険者情報_麻生区と都筑区(adoObj)

        Dim iサービス種類番号 As Integer = 13
        Dim 事業所 = m居宅支援事業所情報

        '訪看使用している事業所の名称のひとつ
        If m居宅支援事業所情報 Is Nothing Then
            m居宅支援事業所情報 = f_create居宅支援事業所と訪問看護_定期巡回(adoObj)
            If m居宅支援事業所情報 Is Nothing OrElse "" = m居宅支援事業所情報.PK_サービス事業者 Then
                MsgBox("支援事業所が見つかりません。中断します。")
                Return False
            End If
        End If

        ' A False result here means the user is outside this rule. The method returns True so
        ' processing goes on without the extra services.
        If Me.f_create特定パターンの利用者情報(adoObj, Me.m居宅支援事業所情報) Then
            'ok
        Else
            '処理対象外の利用者
            Return True
        End If
        s_create付帯サービス(adoObj)

        ' Service number 13 is passed to both the uninsured single-service and the
        ' residence-service creation.
        s_create保険外単独サービス(adoObj, iサービス種類番号)
        s_create居住サービス(adoObj, iサービス種類番号)
        Return True
    End Function

    Private Function f_create居宅支援事業所と訪問看護_定期巡回(ByVal adoObj As cAdo) As cCashJigyosyo

        Dim ret As New cCashJigyosyo
        ' Each provider row with 種類43_サービス計画 = '1' is loaded in turn, so the last row wins. With
        ' no match, an empty object is returned and the caller treats its empty key as not found.
        For Each ado As cAdo In New SelectAll("M_登録情報_サービス事業者", "[種類43_サービス計画] = '1'", "", adoObj)
            ret.LoadData_Ado(ado)
        Next

        With ret
            If "" = .詳細_訪問看護_サービス提供体制強化加算 Then
            Else
            End If
        End With
        Return ret
    End Function

End Class

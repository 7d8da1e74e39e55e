''' <summary>
''' Print dialog of the client list: sort order, print date and copies, and the filters kept in the
''' shared _cl一覧_絞り込み条件やソート順 (target month, invalid clients, birthday month, in residence
''' that month, burden stage, floor, staff, care level). The filters are read on Load and written
''' back on OK, so they stay for the next print.
''' </summary>
Public Class dNew利用者一覧印刷

    Public Enum enum印刷順序
        氏名順
        保険者番号_被保険者番号順
        担当者_要介護度順
    End Enum

    Public Class Cls一覧_絞り込み条件やソート順
        Public date対象年月_初日 As Date
        Public date印刷日付 As Date
        Public enソート_印刷順 As enum印刷順序 = enum印刷順序.氏名順
        Public int部数 As Integer = 1
        Public is無効も含む As Boolean
        Public is誕生月の利用者のみ As Boolean
        Public is対象月入所中 As Boolean
        ''' <summary>0: no filter, 1 to 3: that stage only, 4: any of stages 1 to 3.</summary>
        Public int認定証_第n段階 As Integer
        ''' <summary>Building and floor joined by a tab; empty: every floor.</summary>
        Public strフロア情報 As String = ""
        Public 担当者コード As String = ""
        Public 要介護度 As String = ""
    End Class

    Public Shared _cl一覧_絞り込み条件やソート順 As Cls一覧_絞り込み条件やソート順

    Private Sub dNew利用者一覧印刷_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyDate1._My日付 = fc.d日付関係.当日
        If _cl一覧_絞り込み条件やソート順 Is Nothing Then Return

        With _cl一覧_絞り込み条件やソート順
            RadioButton2.Checked = (.enソート_印刷順 = enum印刷順序.保険者番号_被保険者番号順)
            RadioButton5.Checked = (.enソート_印刷順 = enum印刷順序.担当者_要介護度順)
            If Not mAdo.isNullDate(.date印刷日付) Then MyDate1._My日付 = .date印刷日付
            ComboBox1.SelectedIndex = Math.Max(0, Math.Min(ComboBox1.Items.Count, .int部数) - 1)
            date対象年月._My日付 = .date対象年月_初日
            chk無効も含む.Checked = .is無効も含む
            chk誕生月の利用者のみ.Checked = .is誕生月の利用者のみ
            chk対象月入所中.Checked = .is対象月入所中
            cmb第n段階.SelectedIndex = Math.Max(0, Math.Min(4, .int認定証_第n段階))
            Fill(cmbフロア, Makeフロアリスト(), .strフロア情報)
            Fill(cmb担当者, Make担当者リスト(), .担当者コード)
            Fill(cmb要介護度, Make要介護度リスト(), .要介護度)
        End With
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If _cl一覧_絞り込み条件やソート順 Is Nothing Then Return
        With _cl一覧_絞り込み条件やソート順
            .enソート_印刷順 = enum印刷順序.氏名順
            If RadioButton2.Checked Then .enソート_印刷順 = enum印刷順序.保険者番号_被保険者番号順
            If RadioButton5.Checked Then .enソート_印刷順 = enum印刷順序.担当者_要介護度順
            .date印刷日付 = MyDate1._My日付
            .int部数 = ComboBox1.SelectedIndex + 1
            .date対象年月_初日 = fc.d日付関係.月初(date対象年月._My日付)
            .is無効も含む = chk無効も含む.Checked
            .is誕生月の利用者のみ = chk誕生月の利用者のみ.Checked
            .is対象月入所中 = chk対象月入所中.Checked
            .int認定証_第n段階 = cmb第n段階.SelectedIndex
            .strフロア情報 = SelectedKey(cmbフロア)
            .担当者コード = SelectedKey(cmb担当者)
            .要介護度 = SelectedKey(cmb要介護度)
        End With
    End Sub

    Private Shared Sub Fill(ByVal cmb As ComboBox, ByVal items As List(Of cComboData), ByVal selectedKey As String)
        cmb.Items.Clear()
        cmb.Items.Add(New cComboData("(指定なし)", ""))
        cmb.SelectedIndex = 0
        For Each c As cComboData In items
            cmb.Items.Add(c)
            If c.内部キー = selectedKey Then cmb.SelectedItem = c
        Next
    End Sub

    Private Shared Function SelectedKey(ByVal cmb As ComboBox) As String
        If cmb.SelectedItem Is Nothing Then Return ""
        Return CType(cmb.SelectedItem, cComboData).内部キー
    End Function

    ''' <summary>Each building and floor of the room master once, keyed building &amp; tab &amp; floor.</summary>
    Private Shared Function Makeフロアリスト() As List(Of cComboData)
        Dim ret As New List(Of cComboData)
        Dim keys As New List(Of String)
        For Each ado As cAdo In New SelectAll("M_登録情報_部屋", "", "", fc.AdoObj_Seq)
            Dim d As New cデータ_NewType_登録_部屋情報
            d.LoadData_Ado(ado)
            Dim key As String = d.棟名 & vbTab & d.フロア情報
            If keys.Contains(key) Then Continue For
            keys.Add(key)
            ret.Add(New cComboData(d.棟名 & " " & d.フロア情報, key))
        Next
        Return ret
    End Function

    Private Shared Function Make担当者リスト() As List(Of cComboData)
        Dim ret As New List(Of cComboData)
        If mCashManager.mSyokuinJoho Is Nothing Then Return ret
        For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
            If s Is Nothing OrElse Not s.IsYuko Then Continue For
            ret.Add(New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode))
        Next
        Return ret
    End Function

    Private Shared Function Make要介護度リスト() As List(Of cComboData)
        Dim ret As New List(Of cComboData)
        For Each s As String In {"要支援１", "要支援２", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"}
            ret.Add(New cComboData(s, s))
        Next
        Return ret
    End Function
End Class

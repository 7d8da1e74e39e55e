' Runs the service-use assessment screen. Besides the shared setup, it fills the facility-name
' combo from cached service businesses and fills count combos with fixed number ranges. Choosing a
' facility copies its postal code, address and phone into the form. A postal-code search also
' writes the facility address box, so whichever happens last decides its text. Handlers are
' attached in AddHandler_Sub, which the constructor calls right after creating the form.
Imports fc.clsComFc
Imports fc.clsComFc.PublicClass
Imports fc.clsComFc.Druggist
Imports fc.clsComFc.Kanzya
Public Class cガイドライン03_サービス利用
    Inherits Abstractアセスメント_ガイドライン

    ''' <summary>ガイドライン03_サービス利用フォーム</summary>
    Private WithEvents クライアントForm As fガイドライン03_サービス利用
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>データベース TBL名</summary>
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン03_サービス利用"

    ''' <summary>データクラス</summary>
    Private mData As cデータ_ガイドライン03_サービス利用

    ' =============================== 
    ' 画面共通メソッド
    ' =============================== 
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ガイドラインボタン() As Myガイドラインボタン
        Get
            Return クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb認定調査実施日
        End Get
    End Property

    Public Sub New()
        ' クラスの初期化
        クライアントForm = New fガイドライン03_サービス利用

        ' クライアントフォームイベントハンドラー追加
        AddHandler_Sub()

        ' 読込済フラグON
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' クラスの初期化
        Dim itemlst As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, itemlst, "")

        ' データクラスの初期化
        mData = New cデータ_ガイドライン03_サービス利用(itemlst, DB_TBL_NAME)
    End Sub
    Public Overrides ReadOnly Property PropData() As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        ' Calls the base wiring first, then adds the facility postal-search handler and the
        ' facility-name selection handler.
        MyBase.AddHandler_Sub()

        ' フォーム初期値処理
        AddHandler クライアントForm.zip施設.Searched, AddressOf クライアントForm_SearchedMyYubin
        AddHandler クライアントForm.cmb施設名.SelectedIndexChanged, AddressOf クライアントForm_cmb施設名Selected
    End Sub

    Private Sub クライアントForm_SearchedMyYubin(ByVal sender As MyYubin, ByVal addr As MyYubin.Yubin_Address)
        With クライアントForm
            ' Only a search from a control whose name contains 施設 updates the address, written as
            ' city plus area with no separator.
            If InStr(sender.Name, "施設") > 0 Then
                .txt施設_住所.Text = addr.CityKanji & addr.AreaKanji
            End If
        End With
    End Sub

    ''' <summary>
    ''' コンボボックス初期データセット
    ''' </summary>
    ''' <param name="combo"></param>
    ''' <remarks></remarks>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Return

        Dim work_tag As String = combo.Tag
        Dim work_comboName As String = combo.Name
        Dim ArrString() As String = Nothing
        ' These are the service kinds that qualify a business for the facility list; a business
        ' offering none of them is left out.
        Dim ArrIntJigyosyo_Service() As Integer = {JigyosyoInfo.eJigyosyo_Tanto.訪問介護, JigyosyoInfo.eJigyosyo_Tanto.訪問入浴介護, JigyosyoInfo.eJigyosyo_Tanto.訪問看護, _
                                    JigyosyoInfo.eJigyosyo_Tanto.訪問リハビリ, JigyosyoInfo.eJigyosyo_Tanto.居宅療養, JigyosyoInfo.eJigyosyo_Tanto.通所介護, _
                                    JigyosyoInfo.eJigyosyo_Tanto.通所リハビリ}
        With combo
            ' 施設名
            If InStr(work_tag, "施設名") > 0 Then
                .Items.Clear()
                Dim pJigyosyo As cCashJigyosyo
                Dim i As Integer
                Dim j As Integer
                Dim flgTanto As Boolean
                For Each pJigyosyo In mCashManager.mJigyosyoJoho_V2
                    ' Skips empty entries and any business that lacks a key or a validity flag.
                    If pJigyosyo Is Nothing = False AndAlso pJigyosyo.PK_サービス事業者 <> "" AndAlso pJigyosyo.有効フラグ <> "" Then
                        For Each j In ArrIntJigyosyo_Service
                            ' A business offering several of the listed services is checked once
                            ' per service, and the name check below stops it being added twice.
                            ' For example, one offering both home care and day care is added on
                            ' the first match and skipped on the second.
                            If pJigyosyo.TantoService(j) = True Then
                                flgTanto = True
                                Dim buf As cComboData

                                Dim item As cComboData.ComboTextItem
                                ' The duplicate test compares display text only. Two businesses
                                ' with the same name but different keys therefore become one
                                ' entry, the one seen first.
                                For Each buf In .Items()
                                    item = buf.表示テキスト情報(0)
                                    If item.表示テキスト = pJigyosyo.名称 Then
                                        flgTanto = False
                                    End If
                                Next
                                If flgTanto = True Then
                                    .Items.Add(New cComboData(pJigyosyo.名称, pJigyosyo.PK_サービス事業者))
                                End If
                            End If
                        Next
                    End If
                Next
            End If

            ' Count combos get 1 to 10. Because InStr matches substrings, a tag such as 夜間対応型訪問介護
            ' also matches 訪問介護, but every list here is the same 1 to 10, so repeated matches give
            ' the same result.
            ArrString = New String() {"訪問介護", "訪問入浴介護", "訪問看護", "訪問リハビリ", "居宅療養", "通所介護", "通所リハビリ", "生活支援員", "ふれあい", "訪問食事", _
                                      "洗濯", "移送", "友愛", "老人福祉", "憩いの家", "ガイドヘルパー", "その他_回数_0", "その他_回数_1", "その他_回数_2", "その他_回数_3"}
            For Each xx1 In ArrString
                If InStr(work_tag, xx1) > 0 Then
                    .Items.Clear()
                    For i = 1 To 10
                        .Items.Add(New cComboData(i.ToString, i.ToString))
                    Next
                End If
            Next

            ArrString = New String() {"短期特養", "短期老健", "特定施設", "夜間対応型訪問介護", "認知症対応型通所介護", "小規模多機能型居宅介護", _
                                    "認知症対応", "地域密着型特定施設入居者生活介護", "地域密着型介護老人福祉施設"}
            For Each xx1 In ArrString
                If InStr(work_tag, xx1) > 0 Then
                    .Items.Clear()
                    For i = 1 To 10
                        .Items.Add(New cComboData(i.ToString, i.ToString))
                    Next
                End If
            Next

            ArrString = New String() {"福祉用具貸与", "福祉用具販売"}
            For Each xx1 In ArrString
                If InStr(work_tag, xx1) > 0 Then
                    .Items.Clear()
                    For i = 1 To 10
                        .Items.Add(New cComboData(i.ToString, i.ToString))
                    Next
                End If
            Next


        End With
    End Sub

    Private Sub クライアントForm_cmb施設名Selected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' No lookup happens while nothing is selected, for example right after the list is
            ' cleared.
            If .cmb施設名.SelectedItem Is Nothing = False Then
                ' The selected item's internal key is the business key stored when the list was
                ' filled.
                Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(CType(.cmb施設名.SelectedItem, cComboData).内部キー)
                .zip施設._My郵便番号 = jigyo.住所_郵便番号
                ' The address is the municipality plus the two remaining parts, joined without
                ' spaces.
                .txt施設_住所.Text = jigyo.住所_市区町村 & jigyo.住所_その他 & jigyo.住所_その他2
                .MyTel_施設._My電話番号 = jigyo.TEL
            End If
        End With
    End Sub

    ' =============================== 
    '     選択タブとカテゴリ別 共通リスト表示
    ' =============================== 
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' アセスメントシート(ガイドライン)
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class

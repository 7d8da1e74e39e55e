' Collects print options for a record list from a dialog form and hands them to the print side
' through shared settings. The constructor builds the form, makes it the current client form while
' keeping the previous one, and wires the buttons. At program start the selected user key is kept,
' the user list is unselected, and InitContorols fills the defaults. Preview copies every choice
' into shared members of c印刷_実績一覧印刷 and PropRes, sets the dialog result to OK and closes through
' the same path as Cancel.
Imports System.Data.SqlClient
Imports TelmeVik.PublicVariable
Imports TelmeVik.AdminData
Imports TelmeVik.en吹き出し
Public Class c印刷ダイアログ_実績一覧印刷
    Inherits c画面_基本

    Public WithEvents クライアントForm As d実績一覧印刷
    Public mData As c印刷_実績一覧印刷

    Private mSave利用者Key As String
    Private mIs初期化中 As Boolean = True

    Public Sub New()
        クライアントForm = New d実績一覧印刷
        With クライアントForm
        End With
        ' The previous client form is stored before this dialog's form replaces it in Run.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        ' Handlers attach to controls of the form created above, so this must come after it is
        ' constructed.
        AddHandler_Sub()
        '基本クラスの初期化
        Dim wListData As List(Of cItemData) = MyBase.CreateControlList()
        mData = New c印刷_実績一覧印刷
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function


    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
        End With
        ' No field is checked here; the result is always OK and the method always returns True.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
        ' The user picked in the common list is looked up by key in the cache, and its name is
        ' drawn on the panel; Refresh forces the repaint.
        Dim wribuyosya As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With クライアントForm
            .My3Dパネル1._My文字列 = wribuyosya.simei
            .My3Dパネル1.Refresh()
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' The selected user key is kept before the list selection is cleared.
        mSave利用者Key = mFirstCare_共通情報.Selected利用者Key
        m利用者リスト.UnSelectRiyosyaList()
        With クライアントForm
            InitContorols()
        End With
    End Sub
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
        AddHandler クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
        AddHandler クライアントForm.chk福祉用具貸与.CheckedChanged, AddressOf chk福祉用具貸与CheckedChanged
        AddHandler クライアントForm.btnCheckFalse.Click, AddressOf btnCheckFalse_Click
    End Sub
    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' These are written to shared members through the class name, not to mData.
            c印刷_実績一覧印刷.選択利用者Key = mFirstCare_共通情報.Selected利用者Key
            c印刷_実績一覧印刷.印刷日付 = .MyDate1._My日付
            ' The combo index is zero-based, so the stored count is index plus one: index 0 gives
            ' 1.
            PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1
            PropRes.DlgPrintJissekiItiran17 = .chk用具貸与_実績報告.Checked
            PropRes.DlgJissekiRenzokuPrt = .chk連続印刷.Checked
            PropRes.DlgPrintDate = .MyDate1._My日付
            c印刷_実績一覧印刷.Is訪問介護 = .chk訪問介護.Checked
            c印刷_実績一覧印刷.Is訪問入浴 = .chk訪問入浴介護.Checked
            c印刷_実績一覧印刷.Is訪問リハビリ = .chk訪問リハビリ.Checked
            c印刷_実績一覧印刷.Is訪問看護 = .chk訪問看護.Checked
            c印刷_実績一覧印刷.Is通所介護 = .chk通所介護.Checked
            c印刷_実績一覧印刷.Is通所リハビリ = .chk通所リハビリ.Checked
            c印刷_実績一覧印刷.Is福祉用具貸与 = .chk福祉用具貸与.Checked
            c印刷_実績一覧印刷.Is居宅療養管理指導 = .chk居宅療養管理指導.Checked
            c印刷_実績一覧印刷.Is認知症対応型通所介護 = .chk認知症対応型通所介護.Checked
            c印刷_実績一覧印刷.Is保険外サービス = .chk保険外サービス.Checked
            c印刷_実績一覧印刷.Is小規模多機能 = .chk小規模多機能.Checked
            c印刷_実績一覧印刷.Is定期巡回 = .chk定期巡回.Checked
            c印刷_実績一覧印刷.Is複合型サービス = .chk複合型サービス.Checked

            ' True only when RadioButton1 is checked; any other sort choice stores False.
            c印刷_実績一覧印刷.Isソート名前順 = .RadioButton1.Checked

        End With

        ' The result is set before closing because the Cancel handler reused below closes without
        ' touching it.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Call クライアントForm_キャンセルボタンClick(Nothing, Nothing)
    End Sub
    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
        Run.Closed利用者一覧リスト付き_ダイアログ(False)
    End Sub

    Public Sub InitContorols()
        With クライアントForm
            .MyDate1._My日付 = Now
            mIs初期化中 = False
            .RadioButton1.Checked = True
            .ComboBox1.SelectedIndex = 0

            ' The array holds 101 flags (0 to 100) filled by Get新認証番号; only some indices are read
            ' below.
            Dim m認証状況(100) As Boolean

            '各事業所の認証

            m認証.Get新認証番号(m認証状況)

            ' Each service box is both enabled and checked from the same flag, so a service
            ' without its flag starts disabled and unchecked.
            .chk訪問介護.Enabled = m認証状況(11)
            .chk訪問介護.Checked = m認証状況(11)


            .chk訪問入浴介護.Enabled = m認証状況(12)
            .chk訪問入浴介護.Checked = m認証状況(12)

            .chk訪問看護.Enabled = m認証状況(13)
            .chk訪問看護.Checked = m認証状況(13)

            .chk訪問リハビリ.Enabled = m認証状況(14)
            .chk訪問リハビリ.Checked = m認証状況(14)

            .chk通所介護.Enabled = m認証状況(15)
            .chk通所介護.Checked = m認証状況(15)

            .chk通所リハビリ.Enabled = m認証状況(16)
            .chk通所リハビリ.Checked = m認証状況(16)

            .chk福祉用具貸与.Enabled = m認証状況(17)
            .chk福祉用具貸与.Checked = m認証状況(17)

            ' The report option follows the same flag as the rental box above.
            .chk用具貸与_実績報告.Enabled = m認証状況(17)
            .chk用具貸与_実績報告.Checked = m認証状況(17)

            .chk居宅療養管理指導.Enabled = m認証状況(31)
            .chk居宅療養管理指導.Checked = m認証状況(31)

            .chk認知症対応型通所介護.Enabled = m認証状況(72)
            .chk認知症対応型通所介護.Checked = m認証状況(72)

            .chk小規模多機能.Enabled = m認証状況(73)
            .chk小規模多機能.Checked = m認証状況(73)

            .chk保険外サービス.Enabled = m認証状況(99)
            .chk保険外サービス.Checked = m認証状況(99)

            .chk定期巡回.Enabled = m認証状況(76)
            .chk定期巡回.Checked = m認証状況(76)

            .chk複合型サービス.Enabled = m認証状況(77)
            .chk複合型サービス.Checked = m認証状況(77)


        End With
    End Sub
    Private Sub chk福祉用具貸与CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' Unchecking rental disables the report box but leaves its Checked value, which
            ' preview still reads.
            .chk用具貸与_実績報告.Enabled = .chk福祉用具貸与.Checked
        End With
    End Sub

    Private Sub btnCheckFalse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' Disabled boxes are cleared too; the report box is not cleared directly, only
            ' disabled through the rental handler.
            .chk訪問介護.Checked = False
            .chk訪問入浴介護.Checked = False
            .chk訪問リハビリ.Checked = False
            .chk訪問看護.Checked = False

            .chk通所介護.Checked = False
            .chk通所リハビリ.Checked = False

            .chk福祉用具貸与.Checked = False
            .chk居宅療養管理指導.Checked = False

            .chk認知症対応型通所介護.Checked = False
            .chk保険外サービス.Checked = False
            .chk小規模多機能.Checked = False

            .chk定期巡回.Checked = False
            .chk複合型サービス.Checked = False
        End With

    End Sub



    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' The common list always shows the user list for this dialog.
        Return en.XXリスト表示.利用者情報リスト
    End Function

End Class

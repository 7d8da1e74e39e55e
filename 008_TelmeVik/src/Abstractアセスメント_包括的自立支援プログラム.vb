''' <summary>
''' Shared base for the comprehensive self-reliance support check-sheet screens. Each subclass
''' supplies its form, user panel, date combo and page buttons through the MustOverride 画面_My_
''' properties, and the base overrides of 画面_クライアントForm, 画面_利用者パネル and 画面_DataSelectList forward to
''' them. Every screen fills its selection combo from the same 在宅医療の検討 rows for the selected user,
''' so all sheets are chosen by one 登録seq番号. The chosen index is copied to and from the shared
''' m包括的自立支援SelIndex, so a newly built screen starts with the index last selected on any of them.
''' GoPrint renders the whole set for one record.
''' </summary>
Public MustInherit Class Abstractアセスメント_包括的自立支援プログラム
    Inherits Abstract画面_基本_計画書関連

    Private mKijunSelIndex As Integer

    Public MustOverride ReadOnly Property 画面_My_Form() As Form
    Public MustOverride ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
    Public MustOverride ReadOnly Property 画面_My_DataSelectList() As ComboBox
    Public MustOverride ReadOnly Property 画面_My_Pagebuttons() As My包括的自立支援プログラムPageButton

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return Me.画面_My_Form
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Me.画面_My_利用者パネル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList() As ComboBox
        Get
            Return Me.画面_My_DataSelectList
        End Get
    End Property

    Public Sub New()
        ' Search template keyed on 登録seq番号, the value each combo item carries from
        ' InvokeMakeListData.
        mFindKey = "[登録seq番号] = '{0}'"
        ' Starts from the index stored by the last クライアントForm_DataListSelected on any sheet, which
        ' writes this shared value back.
        mSelIndex = m包括的自立支援SelIndex
    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
    End Sub

    ''' <summary>
    ''' True only while the base new-button handler runs, so クライアントForm_DataListSelected can tell
    ''' selections raised inside that call apart from others.
    ''' </summary>
    Private Is新規ボタンClick中 As Boolean = False
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "",
                Optional ByVal key1 As String = "",
                Optional ByVal key2 As String = "",
                Optional ByVal key3 As String = "",
                Optional ByVal key4 As String = "",
                Optional ByVal orderStr As String = "")
        ' The list comes from the 在宅医療の検討 table filtered by the selected user, newest 作成番号 first,
        ' whichever check-sheet subclass is showing.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_包括的自立支援プログラム_在宅の検討)(
                                    "T_アセスメント_包括的自立支援_在宅医療の検討",
                                    String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key),
                                    "[作成番号] desc",
                                    "")

        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Sub Click_新規ボタン(sender As Object, e As System.EventArgs)
        Is新規ボタンClick中 = True
        MyBase.Click_新規ボタン(sender, e)
        Is新規ボタンClick中 = False
    End Sub
    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As System.EventArgs)
        ' A selection fired during the new-button click runs the base handler with IsUpdate False,
        ' and IsUpdate is then left True afterwards.
        If Is新規ボタンClick中 Then
            Me.IsUpdate = False
        End If
        MyBase.クライアントForm_DataListSelected(sender, e)
        If Is新規ボタンClick中 Then
            Me.IsUpdate = True
        End If
        ' Saved after the base handler so the next screen constructed picks up this index in New.
        m包括的自立支援SelIndex = Me.mSelIndex
    End Sub

    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
        Dim p As cデータ_包括的自立支援プログラム_在宅の検討 = d
        ' Display text is the creation number padded to at least two digits, a full-width space,
        ' then the result of 和暦YMD. For example, 作成番号 3 gives "03" followed by the date. The
        ' item's value is 登録seq番号.
        Dim itm As New cComboData(
         Format(p.作成番号, "0#") & "　" & fc.d日付関係.和暦YMD(p.作成年月日, False),
         p.登録seq番号)
        Return itm
    End Function

    Public Overridable Sub Init新規と削除ボタン()

    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Nothing
        End Get
    End Property

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As EventArgs)
    End Sub

    Public Overrides Function InvokePrintData() As Boolean


        'フォームの情報をデータに書き込む
        Me.InvokeScreen2Data()

        'パラメータで印刷するデータのキーを渡す
        Dim run As New c印刷_アセスメント_包括的自立支援プログラム_実行メソッド(
            Me.PropData, CType(Me.PropData, Abstractデータ_アセスメント_包括的自立支援プログラム).登録seq番号)

        run.DoPrint()
        Return True
    End Function
    Public Shared Sub GoPrint(d As cデータ_基本)

        ' Replaces the shared page list before the sheets below are rendered, so its contents
        ' cover only this run.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Dim p As cデータ_包括的自立支援プログラム_在宅の検討 = d
        Dim I在宅の検討表 As cデータ_包括的自立支援プログラム_在宅の検討 = Nothing
        Dim yokaigo1 As cデータ_包括的自立支援プログラム_ケアチェック表1
        Dim yokaigo2 As cデータ_包括的自立支援プログラム_ケアチェック表2
        Dim yokaigo3 As cデータ_包括的自立支援プログラム_ケアチェック表3
        Dim yokaigo4 As cデータ_包括的自立支援プログラム_ケアチェック表4
        Dim yokaigo5 As cデータ_包括的自立支援プログラム_ケアチェック表5
        Dim yokaigo6 As cデータ_包括的自立支援プログラム_ケアチェック表6
        Dim yokaigo7 As cデータ_包括的自立支援プログラム_ケアチェック表7

        Dim strWhere As String

        ' One unquoted numeric condition is used for all eight tables. For example, 登録seq番号 42
        ' gives "登録Seq番号 = 42".
        strWhere = String.Format("登録Seq番号 = {0}", p.登録seq番号)

        '在宅の検討表の印刷
        I在宅の検討表 = New cデータ_包括的自立支援プログラム_在宅の検討
        I在宅の検討表.LoadData("T_アセスメント_包括的自立支援_在宅医療の検討", strWhere, "")
        ' The user name is looked up by FK_利用者 and set before printing, because this object is
        ' handed to every check-sheet print below.
        I在宅の検討表.利用者氏名 = mCashManager.Get利用者情報(I在宅の検討表.FK_利用者).simei
        I在宅の検討表.PrintKeikakusyo(m印刷処理.PrintableSize.Width, Nothing)

        'アセスメント要介護1の印刷
        yokaigo1 = New cデータ_包括的自立支援プログラム_ケアチェック表1
        ' Each sheet is loaded by the same key and printed with the 在宅の検討 object, in the fixed
        ' order 1 to 7.
        yokaigo1.LoadData("T_アセスメント_包括的自立支援_チェック1", strWhere, "")
        yokaigo1.PrintKeikakusyo(m印刷処理.PrintableSize.Width, I在宅の検討表)

        '要介護度2の閲覧
        yokaigo2 = New cデータ_包括的自立支援プログラム_ケアチェック表2
        yokaigo2.LoadData("T_アセスメント_包括的自立支援_チェック2", strWhere, "")
        yokaigo2.PrintKeikakusyo(m印刷処理.PrintableSize.Width, I在宅の検討表)

        '要介護度3の閲覧
        yokaigo3 = New cデータ_包括的自立支援プログラム_ケアチェック表3
        yokaigo3.LoadData("T_アセスメント_包括的自立支援_チェック3", strWhere, "")
        yokaigo3.PrintKeikakusyo(m印刷処理.PrintableSize.Width, I在宅の検討表)

        '要介護度4の閲覧
        yokaigo4 = New cデータ_包括的自立支援プログラム_ケアチェック表4
        yokaigo4.LoadData("T_アセスメント_包括的自立支援_チェック4", strWhere, "")
        yokaigo4.PrintKeikakusyo(m印刷処理.PrintableSize.Width, I在宅の検討表)

        '要介護度5の閲覧
        yokaigo5 = New cデータ_包括的自立支援プログラム_ケアチェック表5
        yokaigo5.LoadData("T_アセスメント_包括的自立支援_チェック5", strWhere, "")
        yokaigo5.PrintKeikakusyo(m印刷処理.PrintableSize.Width, I在宅の検討表)

        'ADLの閲覧
        yokaigo6 = New cデータ_包括的自立支援プログラム_ケアチェック表6
        yokaigo6.LoadData("T_アセスメント_包括的自立支援_チェック6", strWhere, "")
        yokaigo6.PrintKeikakusyo(m印刷処理.PrintableSize.Width, I在宅の検討表)

        'IADLの閲覧
        yokaigo7 = New cデータ_包括的自立支援プログラム_ケアチェック表7
        yokaigo7.LoadData("T_アセスメント_包括的自立支援_チェック7", strWhere, "")
        yokaigo7.PrintKeikakusyo(m印刷処理.PrintableSize.Width, I在宅の検討表)

    End Sub

End Class

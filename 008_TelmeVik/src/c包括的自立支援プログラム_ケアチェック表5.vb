''' <summary>
''' Binds the shared comprehensive-support base to form f包括的自立支援プログラム_ケアチェック表5 and table
''' T_アセスメント_包括的自立支援_チェック5. The constructor builds the form, registers it with Run, and creates
''' mData from the form's control list. PropData exposes mData to the base. Printing loads the
''' matching 在宅医療の検討 row by mData's 登録seq番号 and previews this sheet on its own.
''' </summary>
Public Class c包括的自立支援プログラム_ケアチェック表5
    Inherits Abstractアセスメント_包括的自立支援プログラム

    Private WithEvents クライアントForm As f包括的自立支援プログラム_ケアチェック表5

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_My_Form() As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My包括的自立支援プログラムPageButton
        Get
            Return Me.クライアントForm.My包括的自立支援プログラムPageButton1
        End Get
    End Property

    Public Const DB_TBL_NAME As String = "T_アセスメント_包括的自立支援_チェック5"
    Private mData As cデータ_包括的自立支援プログラム_ケアチェック表5

    Public Sub New()
        ' Created first, since 画面_My_Pagebuttons and CreateControlList below read from this form.
        Me.クライアントForm = New f包括的自立支援プログラム_ケアチェック表5()
        ReDim m無視するコントロール(0)
        ' The page buttons are the single entry placed in m無視するコントロール.
        Me.m無視するコントロール(0) = Me.画面_My_Pagebuttons

        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' One control list feeds both the context menu for DB_TBL_NAME and the data object, so
        ' both work from the same controls.
        Dim itemList As List(Of cItemData) = Me.CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, itemList, "")
        Me.mData = New cデータ_包括的自立支援プログラム_ケアチェック表5(itemList, DB_TBL_NAME)

    End Sub


    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        Return MyBase.InvokeClearData
    End Function
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)

        Call MyBase.bcInitCombo(combo)

    End Sub
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        Call MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    Public Overrides Function InvokePrintData() As Boolean
        Dim cパブ As New c印刷プレビュー(en.印刷_方向.たて, "包括的自立支援プログラム")

        '印刷クラスの印刷データをクリア
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Dim I在宅の検討 As New cデータ_包括的自立支援プログラム_在宅の検討
        ' Same unquoted key form as GoPrint. For example, 登録seq番号 42 gives "登録Seq番号 = 42".
        Dim strWhere As String = String.Format("登録Seq番号 = {0}", Me.mData.登録seq番号)
        I在宅の検討.LoadData("T_アセスメント_包括的自立支援_在宅医療の検討", strWhere, "")
        ' Only this sheet is rendered after the shared list is reset, so the preview holds just
        ' its pages.
        Me.mData.PrintKeikakusyo(m印刷処理.PrintableSize.Width, I在宅の検討)

        ' Previews entries 0 through Count-1 of the shared list, so three entries give Show(0, 2).
        cパブ.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

    End Function
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class

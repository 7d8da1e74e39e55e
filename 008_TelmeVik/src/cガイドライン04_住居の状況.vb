''' <summary>
''' Runs the housing-situation assessment screen. It creates the form, wires the base handlers and
''' builds a data object for its table from the same control list used for the context menu. Its
''' only screen-specific logic is a combo filled with numbers for the room-situation item.
''' </summary>
Public Class cガイドライン04_住居の状況
    Inherits Abstractアセスメント_ガイドライン

    ''' <summary>ガイドライン04_住居の状況フォーム</summary>
    Private WithEvents クライアントForm As fガイドライン04_住居の状況
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>データベース TBL名</summary>
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン04_住居の状況"

    ''' <summary>データクラス</summary>
    Private mData As cデータ_ガイドライン04_住居の状況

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

    ''' <summary>
    ''' The form is created before anything else so that the overridden properties, which
    ''' dereference it, have a form to return.
    ''' </summary>
    Public Sub New()
        ' クラスの初期化
        クライアントForm = New fガイドライン04_住居の状況
        ' クライアントフォームイベントハンドラー追加
        AddHandler_Sub()

        ' 読込済フラグON
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' クラスの初期化
        Dim itemlst As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, itemlst, "")

        ' データクラスの初期化
        mData = New cデータ_ガイドライン04_住居の状況(itemlst, DB_TBL_NAME)
    End Sub
    Public Overrides ReadOnly Property PropData() As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property

    ' =============================== 
    '     選択タブとカテゴリ別 共通リスト表示
    ' =============================== 
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' アセスメントシート(ガイドライン)
        Return en.XXリスト表示.利用者情報リスト
    End Function
    ''' <summary>
    ''' コンボボックス初期データセット
    ''' </summary>
    ''' <param name="combo"></param>
    ''' <remarks></remarks>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
        ' The base items are set first, and a combo without a Tag keeps them.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Return

        Dim work_tag As String = combo.Tag
        Dim work_comboName As String = combo.Name

        With combo
            ' 居室等の状況_イ
            If InStr(work_tag, "c04居室等の状況_イ_コンボ") > 0 Then
                .Items.Clear()
                For i = 3 To 10
                    .Items.Add(New cComboData(i.ToString, i.ToString))
                Next
            End If
        End With
    End Sub
End Class

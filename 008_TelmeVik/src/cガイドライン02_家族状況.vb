''' <summary>
''' Runs the family-situation assessment screen with no screen-specific logic of its own. It creates
''' the form, exposes its common controls through the overridden properties and builds a data object
''' for its table. The control list built in the constructor feeds both SetContextMenu and the data
''' class.
''' </summary>
Public Class cガイドライン02_家族状況
    Inherits Abstractアセスメント_ガイドライン

    ''' <summary>ガイドライン02_家族状況フォーム</summary>
    Private WithEvents クライアントForm As fガイドライン02_家族状況
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>データベース TBL名</summary>
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン02_家族状況"

    ''' <summary>データクラス</summary>
    Private mData As cデータ_ガイドライン02_家族状況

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
    ''' The form is created first so that the overridden properties, which dereference it, have
    ''' something to return. No AddHandler_Sub override exists in this class, so only the base
    ''' wiring is attached.
    ''' </summary>
    Public Sub New()
        ' クラスの初期化
        クライアントForm = New fガイドライン02_家族状況

        ' クライアントフォームイベントハンドラー追加
        AddHandler_Sub()

        ' 読込済フラグON
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' クラスの初期化
        Dim itemlst As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, itemlst, "")

        ' データクラスの初期化
        mData = New cデータ_ガイドライン02_家族状況(itemlst, DB_TBL_NAME)
    End Sub
    ''' <summary>
    ''' Returns the data object as the base type so that shared base code can reach it without
    ''' knowing the concrete class.
    ''' </summary>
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
End Class

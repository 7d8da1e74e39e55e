''' <summary>
''' Binds a screen of six text-box groups to its data object. The constructor wires the form,
''' ignored controls, handlers and context menu, then creates mData from the same control list used
''' for the menu. The text boxes' SizeChanged events all run one layout handler, which stretches
''' each group box to fit its text box and stacks the group boxes vertically.
''' </summary>
Public Class c居宅療養管理指導計画書_診療情報提供書
    Inherits Abstract画面_居宅療養管理指導計画書_薬剤師

    Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_薬剤師_診療情報提供書"
    Dim mData As cデータ_居宅療養管理指導計画書_診療情報提供書

    Private WithEvents クライアントForm As f居宅療養管理指導計画書_診療情報提供書
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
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
            Return Me.クライアントForm.cmb計画作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My居宅療養管理指導_計画書PageButton
        Get
            Return Me.クライアントForm.My居宅療養管理指導_計画書PageButton1
        End Get
    End Property


    Public Sub New()

        Me.クライアントForm = f居宅療養管理指導計画書_診療情報提供書
        ReDim Me.m無視するコントロール(0)
        Me.m無視するコントロール(0) = Me.クライアントForm.My居宅療養管理指導_計画書PageButton1
        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim l_レコードリスト As List(Of cItemData) = Me.CreateControlList()
        Call SetContextMenu(DB_TBL_NAME, l_レコードリスト, "")
        ' mData is built from the control list and table name, so it can only be created after
        ' CreateControlList has run.
        mData = New cデータ_居宅療養管理指導計画書_診療情報提供書(l_レコードリスト, DB_TBL_NAME)
    End Sub
#Region "データ操作"
#Region "Prop"
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

#End Region
#Region "AddHandler"
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        With Me.クライアントForm
            ' All six text boxes share one handler, so resizing any one of them re-lays out every
            ' group box.
            AddHandler .tb1.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb2.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb3.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb4.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb5.SizeChanged, AddressOf クライアントForm_TextSizeChanged
            AddHandler .tb6.SizeChanged, AddressOf クライアントForm_TextSizeChanged
        End With

    End Sub
#End Region

    ''' <summary>
    ''' Each group box height is its text box's bottom plus 10, and each Top uses the height set
    ''' just above it. gb4 keeps its own Top and heads a second stack with gb5 and gb6. For example,
    ''' gb1.Top 0, tb1.Top 20 and tb1.Height 60 give gb1.Height 90 and gb2.Top 100.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .gb1.Height = .tb1.Top + .tb1.Height + 10
            .gb2.Top = .gb1.Top + .gb1.Height + 10
            .gb2.Height = .tb2.Top + .tb2.Height + 10
            .gb3.Top = .gb2.Top + .gb2.Height + 10
            .gb3.Height = .tb3.Top + .tb3.Height + 10
            .gb4.Height = .tb4.Top + .tb4.Height + 10
            .gb5.Top = .gb4.Top + .gb4.Height + 10
            .gb5.Height = .tb5.Top + .tb5.Height + 10
            .gb6.Top = .gb5.Top + .gb5.Height + 10
            .gb6.Height = .tb6.Top + .tb6.Height + 10
        End With
    End Sub
#End Region

End Class

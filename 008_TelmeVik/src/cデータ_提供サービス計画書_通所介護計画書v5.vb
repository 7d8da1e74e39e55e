''' <summary>
''' Supplies the wording and office details used when the 通所介護計画書 is printed, on top of the shared
''' 通所系 print-data base class. The consent and 交付 block is laid out in two columns. The explanation
''' text, 説明日 and 同意欄 parts get the running top, while the user-name and 交付 signature parts start
''' from the top saved before them. The 機能訓練計画書 printer enters that block through the public
''' wrapper, which raises mIs機能訓練計画書印刷 only for the length of that call. Office data comes from the
''' 自己_PK_事業所_15 key when it is non-empty and from the 自己_PK_事業所_72 key otherwise, and the 取得番号
''' property makes the same choice.
''' </summary>
Public Class cデータ_提供サービス計画書_通所介護計画書v5
    Inherits Abstractデータ_提供サービス計画書_通所系共通

#Region "実装"
    Public Overrides Function Createデータ_提供サービス計画書_通所系インスタンス() As cデータ_基本
        Return New cデータ_提供サービス計画書_通所介護計画書v5
    End Function

    Public Overrides Function GetDataClassType() As Type
        Return MyClass.GetType
    End Function

    Public Sub New()
        ' Without an item list, the object is bound to the 通所介護計画書01_基本 table.
        MyBase.New(Nothing, "T_サービス計画_提供_通所介護計画書01_基本")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
#End Region

#Region "Print"
    Dim mIs機能訓練計画書印刷 As Boolean
    Public Sub PrintBody同意欄_交付欄_機能訓練計画書印刷用(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        mIs機能訓練計画書印刷 = True
        PrintBody同意欄_交付欄(pdList, RefTop, printWidth)
        ' Reset so that later prints through the normal path see the flag as False.
        mIs機能訓練計画書印刷 = False
    End Sub
    Protected Overrides Sub PrintBody同意欄_交付欄(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        RefTop += 10
        Dim LineTop As Integer = RefTop
        PrintParts提供明示文(pdList, RefTop)
        PrintParts説明日_説明者(RefTop, pdList)
        PrintParts同意欄_交付欄(pdList, RefTop)

        PrintParts利用者同意氏名欄(pdList, LineTop)
        PrintParts交付日_交付者署名欄(pdList, LineTop)
    End Sub

    Protected Overrides ReadOnly Property 計画書タイトル() As String
        Get
            If mIs機能訓練計画書印刷 Then

            End If
            Return _
          "通所介護計画書"
        End Get
    End Property
    Protected Overrides ReadOnly Property 交付文() As String
        Get
            If mIs機能訓練計画書印刷 Then

            End If
            Return mCashManager.m初期値情報.通所介護計画書_交付欄文章
        End Get
    End Property
    Protected Overrides ReadOnly Property 事業所個別名称_取得番号() As Integer
        Get
            If mCashManager.Get自社情報.自己_PK_事業所_15 <> "" Then
                Return 15
            Else
                Return 72
            End If
        End Get
    End Property
    Protected Overrides Function get印刷用CashJigyosyo() As cCashJigyosyo
        If mCashManager.Get自社情報.自己_PK_事業所_15 <> "" Then
            Return mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_15)
        Else
            Return mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_72)
        End If
    End Function

    Protected Overrides ReadOnly Property 提供証明文() As String
        Get
            If mIs機能訓練計画書印刷 Then

            End If
            Return _
          "上記の通所介護計画によりサービス提供を行います。"
        End Get
    End Property
    Protected Overrides ReadOnly Property 同意文() As String
        Get
            If mIs機能訓練計画書印刷 Then

            End If
            Return mCashManager.m初期値情報.通所介護計画書_利用者同意欄文章
        End Get
    End Property
#End Region
End Class

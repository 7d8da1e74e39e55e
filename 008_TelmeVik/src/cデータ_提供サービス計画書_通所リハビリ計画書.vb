' Holds the day-rehabilitation plan record and the basic-information record that links to it, and
' lays out the plan's signature block when printing. The basic-information class adds one plan
' record to its related-data list, filtered by the user key and its own plan-basis key. The plan
' class supplies its table name, titles and texts to the shared day-service base, and overrides
' the agreement and delivery section. The five creator names reach that section only through the
' five-argument PrintKeikakusyo, which stores them in a field before the base print runs.
Imports System.Data.SqlClient
Public Class cデータ_提供サービス計画書_基本情報_通所リハビリ
    Inherits Abstractデータ_提供サービス計画書_基本情報v5

    Sub New()
        MyBase.New(Nothing, "T_サービス計画_提供_基本情報")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
    ''' <summary>
    ''' Base entries are added first, so the plan record is appended after them. The user key is
    ''' quoted as text while the plan-basis key is inlined as a number; for example, user A1 and key
    ''' 7 give [FK_利用者] = 'A1' And [FK_計画基準] = 7.
    ''' </summary>
    Public Overrides Sub Create関連データリストインスタンスExtracted(ByVal argList As List(Of cデータ_基本))
        MyBase.Create関連データリストインスタンスExtracted(argList)
        Dim dt As New cデータ_提供サービス計画書_通所リハビリ計画書
        With dt
            .SQL_Find = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] = {1}", FK_利用者, PK_計画基準)

        End With
        argList.Add(dt)
    End Sub
End Class
Public Class cデータ_提供サービス計画書_通所リハビリ計画書
    Inherits Abstractデータ_提供サービス計画書_通所系共通


    Public Overrides Function Createデータ_提供サービス計画書_通所系インスタンス() As cデータ_基本
        Return New cデータ_提供サービス計画書_通所リハビリ計画書
    End Function
    Public Shared ReadOnly Property TableName As String
        Get
            Return "T_サービス計画_提供_通所リハビリ計画書"
        End Get
    End Property

    ''' <summary>
    ''' Me.GetType reports the runtime type, so a subclass would return its own type rather than
    ''' this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function


    Sub New()
        MyBase.new(Nothing, TableName)
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub


#Region "印刷関連"
    ''' <summary>
    ''' Set by the five-argument PrintKeikakusyo and read by PrintParts職種毎の作成者 at indexes 0 to 4, so
    ''' it needs at least five entries when the creator row is drawn.
    ''' </summary>
    Dim 帳票_作成者欄() As String
    Public Overloads Sub PrintKeikakusyo(ByVal mデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByVal argIs介護予防 As Boolean, ByVal arg帳票_作成者欄() As String)
        帳票_作成者欄 = arg帳票_作成者欄
        MyBase.PrintKeikakusyo(mデータ_基本情報, printWidth, printDataList, argIs介護予防)
    End Sub
    Protected Overrides Sub PrintBody同意欄_交付欄(ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        RefTop += 10
        ' The first four parts move RefTop down in turn. The consent-name and delivery-signature
        ' parts are then placed from this saved top, so they start level with the first part
        ' rather than below the last one.
        Dim Old利用者署名RefTop As Integer = RefTop
        PrintParts提供明示文(pdList, RefTop)
        PrintParts説明日_説明者(RefTop, pdList)
        PrintParts職種毎の作成者(RefTop, pdList)
        PrintParts同意欄_交付欄(pdList, RefTop)

        PrintParts利用者同意氏名欄(pdList, Old利用者署名RefTop)
        PrintParts交付日_交付者署名欄(pdList, Old利用者署名RefTop)
    End Sub
    Protected Overrides ReadOnly Property 計画書タイトル() As String
        Get
            Return "通所リハビリテーション計画書"
        End Get
    End Property
    Protected Overrides ReadOnly Property 交付文() As String
        Get
            Return mCashManager.m初期値情報.通所リハビリ計画書_交付欄文章
        End Get
    End Property
    Protected Overrides ReadOnly Property 事業所個別名称_取得番号() As Integer
        Get
            Return 16
        End Get
    End Property
    Protected Overrides Function get印刷用CashJigyosyo() As cCashJigyosyo
        Return mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_16)
    End Function
    Protected Overrides ReadOnly Property 提供証明文() As String
        Get
            Return "上記の通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ計画によりサービス提供を行います。"
        End Get
    End Property

    Protected Overrides ReadOnly Property 同意文() As String
        Get
            Return mCashManager.m初期値情報.通所リハビリ計画書_利用者同意欄文章
        End Get
    End Property
    Private Sub PrintParts職種毎の作成者(ByRef RefTop As Integer, ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell))

        RefTop += 10
        Dim pd作成者 As c印刷_Cell = New c印刷_Cell
        pdList.Add(pd作成者)
        With pd作成者
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .Text1 = "作成者" : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = RefTop : .left = 0 : .height = 150 : .width = 140
            .BackColor = mPrintBackColor_Gray
        End With

        ' RefTop moves to the bottom of the 150-high header so later parts start below it. The
        ' name cells are placed by copying sideways from the header, not from RefTop.
        RefTop = pd作成者.top + pd作成者.height
        ' Each pass copies the previous cell to its right and makes it a 150-wide, 50-high name
        ' cell. It then copies that cell downward as a 100-high transparent blank, and 50 + 100
        ' matches the header's 150. The whole row is 140 + 5 × 150 = 890 wide.
        For i As Integer = 1 To 5
            pd作成者 = pd作成者.CellCopy(pdList, en.印刷セル_コピー方向.右)
            pdList.Add(pd作成者)

            With pd作成者
                .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .Text1 = 帳票_作成者欄(i - 1) : .NoFrame = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 50 : .width = 150
            End With

            Dim cpyArea As New c印刷_Cell
            cpyArea = pd作成者.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With cpyArea
                .BackColor = System.Drawing.Color.Transparent
                .height = 100
            End With
        Next
       
    End Sub
#End Region

End Class

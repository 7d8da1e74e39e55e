''' <summary>
''' The home-help plan that belongs one-to-one to a provider plan's base record (FK_計画基準); the
''' base record creates and copies it.
''' </summary>
Public Class cデータ_提供サービス計画書_訪問介護計画書
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有

    Public FK_計画基準 As Integer
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    Public 作成日 As Date
    Public 作成者 As String
    ''' <summary>The plan's goals and what the helpers do, with the points to take care of.</summary>
    Public 長期目標 As String
    Public 短期目標 As String
    Public サービス内容 As String
    Public 留意事項 As String

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_訪問介護計画書")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_計画基準")
        ModifyList("計画書番号")
        ModifyList("FK_利用者")
        ModifyList("利用者_氏名")
    End Sub

    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_提供サービス計画書_訪問介護計画書
    End Function

    ''' <summary>Fills the keys from the parent base-info record when a new plan is created, as the day-care plan does.</summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        Dim pkd = DirectCast(ParentData, Abstractデータ_提供サービス計画書_基本情報v5)
        FK_計画基準 = pkd.PK_計画基準
        計画書番号 = pkd.計画書番号
        FK_利用者 = pkd.FK_利用者
        利用者_氏名 = pkd.利用者_氏名
        作成日 = pkd.計画基準日
        作成者 = If("admin" = LCase(PropRes.LoginUserName), "", PropRes.LoginUserName)
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>The plan's pages: the basic-info header under the title, then the plan's items, each under the caption its screen gives it, and the client's consent (the print dialog's sentence, a line to date and sign).</summary>
    Public Sub PrintKeikakusyo(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByVal 頁リスト As List(Of List(Of c印刷_Cell)), ByVal Is介護予防 As Boolean)
        Dim pd As New List(Of c印刷_Cell)
        Dim top As Integer
        kd.PrintKeikakusyoHeader(printWidth, pd, top, "訪問介護計画書", Is介護予防)
        top += 20
        m項目一覧印刷.Print見出し行(頁リスト, pd, top, "作成日", If(mAdo.isNullDate(作成日), "", fc.d日付関係.和暦YMD(作成日, False)), printWidth)
        m項目一覧印刷.Print見出し行(頁リスト, pd, top, "作成者", 作成者, printWidth)
        m項目一覧印刷.Print見出し行(頁リスト, pd, top, "長期目標", 長期目標, printWidth)
        m項目一覧印刷.Print見出し行(頁リスト, pd, top, "短期目標", 短期目標, printWidth)
        m項目一覧印刷.Print見出し行(頁リスト, pd, top, "サービス内容（援助の内容・所要時間）", サービス内容, printWidth)
        m項目一覧印刷.Print見出し行(頁リスト, pd, top, "留意事項", 留意事項, printWidth)
        m項目一覧印刷.Print見出し行(頁リスト, pd, top, "利用者同意欄", mCashManager.m初期値情報.訪問介護計画書_利用者同意欄文章 & vbCrLf & "　　　　年　　月　　日　　氏名", printWidth)
        頁リスト.Add(pd)
    End Sub
End Class

''' <summary>
''' The service-use application (T_サービス計画_居宅_サービス利用申込み): one per client and
''' registration number, for one service kind (サービス種類, e.g. "15.通所介護"). The other pieces of
''' this class hold each kind's fields and print section; this one holds the keys, the day-care
''' (15) fields and the printing of the whole form.
''' </summary>
Partial Public Class cデータ_サービス計画_サービス利用申込み
    Private Const TBL As String = "T_サービス計画_居宅_サービス利用申込み"

    Public 登録seq番号 As Integer
    Public FK_利用者 As String
    Public 作成年月日 As Date

    Public 種類15_希望利用日_週 As String
    Public 種類15_第１希望_月 As Boolean
    Public 種類15_第１希望_火 As Boolean
    Public 種類15_第１希望_水 As Boolean
    Public 種類15_第１希望_木 As Boolean
    Public 種類15_第１希望_金 As Boolean
    Public 種類15_第１希望_土 As Boolean
    Public 種類15_第１希望_日 As Boolean
    Public 種類15_第２希望_月 As Boolean
    Public 種類15_第２希望_火 As Boolean
    Public 種類15_第２希望_水 As Boolean
    Public 種類15_第２希望_木 As Boolean
    Public 種類15_第２希望_金 As Boolean
    Public 種類15_第２希望_土 As Boolean
    Public 種類15_第２希望_日 As Boolean
    Public 種類15_希望サービス_送迎 As Boolean
    Public 種類15_希望サービス_入浴 As Boolean
    Public 種類15_希望サービス_食事 As Boolean
    Public 種類15_希望サービス_機能訓練 As Boolean
    Public 種類15_希望サービス_レクリエーション As Boolean
    ''' <summary>"有り" or "無し", as the screen's radio buttons store them.</summary>
    Public 種類15_既往症_有無 As String
    Public 種類15_既往症_テキスト As String
    Public 種類15_機能障害_有無 As String
    Public 種類15_機能障害_テキスト As String
    Public 種類15_アレルギー_有無 As String
    Public 種類15_アレルギー_テキスト As String
    Public 種類15_使用薬_有無 As String
    Public 種類15_使用薬_テキスト As String
    ''' <summary>"アパート", "戸建て" or "高層住宅"; anything else goes in the text.</summary>
    Public 種類15_自宅の状況 As String
    Public 種類15_自宅の状況_テキスト As String
    Public 種類15_玄関までの段差_有無 As String
    Public 種類15_エレベーター_有無 As String
    Public 種類15_周辺に狭い路地_有無 As String
    Public 種類15_緊急_氏名 As String
    Public 種類15_緊急_続柄 As String
    Public 種類15_緊急_TEL As String
    Public 種類15_緊急_住所_郵便 As String
    Public 種類15_緊急_住所_都道府県 As String
    Public 種類15_緊急_住所_市区町村 As String
    Public 種類15_緊急_住所 As String

    Public Sub New()
        Me.New(Nothing, TBL)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' The keys, date and service kind have no control on the screen but are saved and read with it.
        If itemList Is Nothing Then Return
        Me.ModifyList("FK_利用者")
        Me.ModifyList("登録seq番号")
        Me.ModifyList("作成年月日")
        Me.ModifyList("サービス種類")
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>A new application belongs to the selected client and gets the next registration number over the table.</summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            登録seq番号 = Get最大_計画基準番号_改(adoObj, TBL, "登録seq番号", True, "")
        End If
        Return True
    End Function

    ''' <summary>
    ''' One page: the header (which sets where the kind's section starts), the section of the
    ''' application's service kind under it (通所リハ shares the 訪問リハ layout; short stay has none),
    ''' then the provider block and reception table at their fixed places at the foot of the page.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        Dim printWidth As Integer = m印刷処理.PrintableSize.Width
        Dim pdList As New List(Of c印刷_Cell)
        printHeader(pdList, printWidth)
        Select Case Mid(サービス種類, 1, 2)
            Case "11" : printSyurui11(pdList, printWidth)
            Case "12" : printSyurui12(pdList, printWidth)
            Case "13" : printSyurui13(pdList, printWidth)
            Case "14", "16" : printSyurui14(pdList, printWidth)
            Case "15" : printSyurui15(pdList, printWidth)
            Case "17" : printSyurui17(pdList, printWidth)
        End Select
        printFooter(pdList, printWidth)
        PrintDataListOfList.Add(pdList)
    End Sub
End Class

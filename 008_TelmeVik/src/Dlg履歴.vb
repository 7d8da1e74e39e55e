' Lets the user pick past text for one field from a database table and hand it back to the calling
' form. The constructor chooses a query by table name, then adds one list row per record, newest
' created first. Clicking a row copies its full text into the editable text box and sets
' FlgSelected. Insert and overwrite need that flag, then put the box text in 値, set Flg挿入 or Flg上書
' and close. The caller reads 値 and those flags after the dialog closes.
Imports System.Windows.Forms

Public Class Dlg履歴
#Region " メンバー変数定義 "
    Private RirekiDataList As New List(Of c履歴データ)
    Private RirekiData As c履歴データ
    ''' <summary>
    ''' Text returned to the caller: the box contents after insert or overwrite, or an empty string
    ''' after cancel.
    ''' </summary>
    Public 値 As String
    Public Flg上書 As Boolean = False
    Public Flg挿入 As Boolean = False

    ''' <summary>
    ''' Only a list click sets this, so neither button can return text that did not come from a row.
    ''' </summary>
    Private FlgSelected As Boolean = False
#End Region

#Region " 内部クラス定義 "
    Public Class c履歴データ
        Public レコード更新情報 As DateTime
        Public レコード作成情報 As DateTime
        Public 更新ユーザー情報 As String
        Public Seq番号 As Integer
        Public 値 As String
    End Class
#End Region

#Region " コンストラクタ "
    Public Sub New(ByVal Tbl_NAME As String, ByVal Field_NAME As String, ByVal MaxLen As Integer, ByVal DisplayString As String, Optional ByVal 追加SQL検索条件 As String = "")
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        TextBox.MaxLength = MaxLen

        ' 表示名称を取得する
        Get表示名称(Field_NAME, DisplayString)

        Dim WHERE_Str As String
        Dim strA() As String

        ' リス作成
        Dim Ado As cAdo
        Dim ListCmbData As cComboData
        Dim LT_Item As cComboData.ComboTextItem
        ' Column whose date is shown on each row; the update timestamp by default, switched to 年月日
        ' for the FAX, care-progress, caution and report tables.
        Dim Disp_DATE As String = "レコード更新情報"
        Ado = fc.AdoObj_Seq
        With Ado
            Select Case Tbl_NAME
                Case "T_日常業務_業務日誌_基本", "T_日常業務_業務日誌_詳細"
                    ' Single quotes in the staff key are doubled so it stays inside the SQL
                    ' literal; template mode swaps the comparison for Is Null so rows without a
                    ' staff code are listed.
                    WHERE_Str = String.Format("= '{0}'", Replace(CStr(mFirstCare_共通情報.Selected職員Key), "'", "''"))
                    If mBrivariaModule.mIs日誌_ひな型作成モード Then
                        WHERE_Str = "Is Null"
                    End If
                    .GetRs(String.Format("Select * From [{0}] {1} [職員コード] {2} Order by [レコード作成情報] desc", Tbl_NAME, mAdo.AdoMakeSqlWhere("", False), WHERE_Str))
                Case "T_入居管理_問合せ"
                    .GetRs(String.Format("Select * From [{0}] {1} {2} Order by [レコード作成情報] desc", Tbl_NAME, mAdo.AdoMakeSqlWhere("", True), 追加SQL検索条件))
                Case "T_日常業務_FAX連絡票"
                    .GetRs(String.Format("Select * From [{0}] {1} {2} Order by [レコード作成情報] desc", Tbl_NAME, mAdo.AdoMakeSqlWhere("", True), 追加SQL検索条件))
                    Disp_DATE = "年月日"
                Case "Z_居住管理_判定会議事録"
                    .GetRs(String.Format("Select * From [{0}] {1} {2} Order by [レコード作成情報] desc", Tbl_NAME, mAdo.AdoMakeSqlWhere("", True), 追加SQL検索条件))
                Case Else
                    ' Default case filters on the selected resident's key, escaped the same way,
                    ' then appends the caller's extra condition as given.
                    .GetRs(String.Format("Select * From [{0}] {1} {2} = '{3}' {4} Order by [レコード作成情報] desc", Tbl_NAME, mAdo.AdoMakeSqlWhere("", False), "[FK_利用者]", Replace(CStr(mFirstCare_共通情報.Selected利用者Key), "'", "''"), 追加SQL検索条件))
                    If Tbl_NAME = "T_サービス計画_介護支援経過" OrElse Tbl_NAME = "T_利用者情報_注意事項" Then
                        Disp_DATE = "年月日"
                    ElseIf Tbl_NAME = "T_日常業務_報告連絡" Then
                        Disp_DATE = "年月日"
                    End If
            End Select

            ' 一旦全クリア
            Me.List履歴.ListClear()
            List履歴.BeginUpdate()

            ' Starts at 0, so rows get the keys "0", "1", "2" and so on in query order.
            Dim rCount As Integer
            Do Until .EOF
                ' 項目設定処理
                ListCmbData  = New cComboData(" ", CStr(rCount))
                rCount += 1

                ' 日付設定処理
                With List履歴
                    ' Each row gets three text items in order: the date at position 10, a heading
                    ' at 120 and the full text at 1000.
                    LT_Item = Nothing
                    LT_Item.表示位置 = 10
                    LT_Item.表示色 = Color.Black
                    LT_Item.表示テキスト = fc.d日付関係.和暦YMD(Ado.GetDate(Disp_DATE), False)
                    ListCmbData.表示テキスト情報.Add(LT_Item)

                    '長い場合必要
                    strA = m印刷処理.MakeSentence(fc.s文字関係.DecodeChar(Ado.GetString(Field_NAME), True), 30, vbCrLf, False)

                    ' 見出し用の分を作成する
                    LT_Item = Nothing
                    LT_Item.表示位置 = 120
                    LT_Item.表示色 = Color.Black
                    LT_Item.表示テキスト = strA(1)
                    ListCmbData.表示テキスト情報.Add(LT_Item)

                    '文章の作成
                    LT_Item = Nothing
                    LT_Item.表示位置 = 1000
                    LT_Item.表示色 = Color.Black
                    LT_Item.表示テキスト = fc.s文字関係.DecodeChar(Ado.GetString(Field_NAME), True)
                    ListCmbData.表示テキスト情報.Add(LT_Item)

                    .ListAdd(ListCmbData)
                End With
                .MoveNext()
            Loop
            List履歴.EndUpadte()
        End With
    End Sub
#End Region

#Region " 表示名称の取得 "
    ''' <summary>
    ''' Seven known field names get fixed captions. Any other field shows DisplayString, or the
    ''' field name itself when DisplayString is empty.
    ''' </summary>
    Private Sub Get表示名称(ByVal Field_NAME As String, ByVal DisplayString As String)
        Select Case Field_NAME
            Case "意向"
                Me.GroupBox.Text = "利用者及び家族の生活に対する意向"
            Case "意見"
                Me.GroupBox.Text = "介護認定審査会の意見及びサービス種類"
            Case "方針"
                Me.GroupBox.Text = "総合的な援助の方針"
            Case "ケアマネ特記"
                Me.GroupBox.Text = "ケアマネ特記事項"
            Case "評価_考察"
                Me.GroupBox.Text = "モニタリング　考察"
            Case "本人_変化内容"
                Me.GroupBox.Text = "本人の変化"
            Case "家族_変化内容"
                Me.GroupBox.Text = "家族の変化"
            Case Else
                If DisplayString = "" Then
                    Me.GroupBox.Text = Field_NAME
                Else
                    Me.GroupBox.Text = DisplayString
                End If
        End Select
    End Sub
#End Region

#Region " 文章を選択した場合の処理 "
    Private Sub List履歴_MyListClick(ByVal Index As Integer, ByRef obj As cComboData) Handles List履歴._MyListClick
        ' FlgSelected stays set after this, so later edits to the box are what the buttons return.
        Me.TextBox.Text = obj.表示テキスト情報(3).表示テキスト
        FlgSelected = True
    End Sub
#End Region

#Region " 文章を挿入する "
    Private Sub btn挿入_Click(sender As Object, e As EventArgs) Handles btn挿入.Click
        If FlgSelected = False Then
            ''挿入する文章を選択してください。
            MsgBox("リストから文章を選択してください。")
            Exit Sub
        End If
        値 = Me.TextBox.Text
        Flg挿入 = True
        Me.Close()
    End Sub
#End Region

#Region " 文章を上書する "
    Private Sub btn上書_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上書.Click
        If FlgSelected = False Then
            ''選択されていません。
            MsgBox("リストから文章を選択してください。")
            Exit Sub
        End If
        値 = Me.TextBox.Text
        Flg上書 = True
        Me.Close()
    End Sub
#End Region

    Private Sub btnキャンセル_Click(sender As Object, e As EventArgs) Handles btnキャンセル.Click
        値 = ""
        Me.Close()
    End Sub
End Class

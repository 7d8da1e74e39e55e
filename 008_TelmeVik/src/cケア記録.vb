' Runs a care-record screen for the selected resident: it gathers records of several kinds from
' their tables, merges them into one list sorted by date and shows that list thirty rows per page,
' with page links, keyword highlighting and entry dialogs. Load検索条件 copies the search conditions
' from kensaku_subform into fields, CreateListImpケア記録 calls one loader per record kind to build
' SQL conditions and query, Adjustページボタン counts pages and finds a row to reselect, and then
' Setページ遷移ボタン表示 and Data2Screen draw the page. The handlers share m現在表示ページ, mページボタン数, ListImpケア記録
' and the reselection keys, so a reload must run LoadData before the two drawing methods. When an
' entry dialog ends with OK, the record's update key is kept so the reload jumps to that record's
' page and highlights it.
Option Explicit On

Public Class cケア記録
    Inherits TelmeVik.c画面_基本_利用者リストあり
    Private WithEvents クライアントForm As fケア記録

    ''' <summary>
    ''' Cleared to an empty list on every Load検索条件 and passed to Set報告者検索SQL, whose choice of
    ''' reporter condition depends on how many entries it holds.
    ''' </summary>
    Private Property List職種 As List(Of String)
    ''' <summary>
    ''' Category display names; a selected category is compared against them, and when the selection
    ''' equals the 経過記録 name, every loader except Load経過記録 skips its table.
    ''' </summary>
    Private m分類_経過記録_名称 As String
    Private m分類_バイタル_名称 As String
    Private m分類_入浴記録_名称 As String
    Private m分類_排泄記録_名称 As String
    Private m分類_食事水分_名称 As String
    Private m分類_お便りノート_名称 As String
    Private m分類_サービス開始終了時刻_名称 As String
    Private m分類_機能訓練記録_名称 As String
    Private m分類_課金記録_名称 As String


    ''' <summary>
    ''' Returns Nothing rather than a single record; the records this screen shows are kept in
    ''' ListImpケア記録.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm

    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Passed as the screen ID to every CreateDlgケア記録 call in this class.
    ''' </summary>
    Public Shared Function ケア記録_画面設定ID() As String
        Return "3"
    End Function


    ''' <summary>
    ''' Runs the base refresh first, then notifies listeners that the list changed.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Me.Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Private kensaku_subform As cケア記録_画面制御_検索条件
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' The flag is True only while the base Clicking handler runs and is lowered again straight
    ''' after it returns.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)

        mIs画面切替え直前 = False
    End Sub

    Private Old_Selected利用者Key As String
    Private m表示行数 As Integer
    ''' <summary>
    ''' An empty key means no resident is selected, so nothing is loaded. Clicking the resident
    ''' already shown returns early to avoid re-running every query; a new resident starts again
    ''' from page 1 and reloads the whole screen.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then
            Return
            ''利用者記録が削除された場合、最後負利用者がいなくなる
        End If
        If Old_Selected利用者Key = PK_Riyosya Then
            Return
        End If
        Old_Selected利用者Key = PK_Riyosya
        m現在表示ページ = 1
        クライアントForm_Myプログラム開始()
    End Sub


    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' The form is created first because AddHandler_Sub and the row loop below both reach into its
    ''' controls.
    ''' </summary>
    Public Sub New()
        クライアントForm = New fケア記録
        Run.クライアントForm = クライアントForm
        クライアントFormLoadCompeted = True

        ' Thirty row controls are created once and reused for every page; Data2Screen fills them
        ' by their index in pnl表示部_内.
        Const 表示行数 = 30
        m表示行数 = 表示行数

        AddHandler_Sub()

        Dim i As Integer

        ' Rows are stacked top to bottom: each row's Top is the previous row's bottom, e.g. rows
        ' 40 px high sit at 0, 40, 80 and so on.
        Dim pos_y As Integer = 0
        For i = 1 To m表示行数
            Dim ctl As ケア記録行表示Ctl
            ctl = New ケア記録行表示Ctl
            ctl.Top = pos_y
            ' _MyClicking clears every row's highlight before _MyClick opens the clicked record's
            ' dialog.
            AddHandler ctl._MyClick, AddressOf ケア記録業表示Ctl_Click
            AddHandler ctl._MyClicking, AddressOf ケア記録行表示Ctl_MyClicking
            クライアントForm.pnl表示部_内.Controls.Add(ctl)
            pos_y = ctl.Top + ctl.Height
        Next i
        With クライアントForm
            .lbl表示件数.Text = ""
            .btn外出外泊.Visible = False
        End With
        ' These names are shown as categories and are also what the selected category is compared
        ' with in the loaders.
        Me.m分類_経過記録_名称 = "経過記録のみ"

        m分類_バイタル_名称 = "バイタル記録"
        m分類_入浴記録_名称 = "入浴記録"
        m分類_排泄記録_名称 = "排泄記録"
        m分類_食事水分_名称 = "食事/水分摂取記録"
        m分類_機能訓練記録_名称 = "機能訓練記録"
        m分類_サービス開始終了時刻_名称 = "出欠席"
        m分類_お便りノート_名称 = "お便りノート"
        m分類_課金記録_名称 = "居住・有料サービス"
        ' Creates the first search-condition object; LoadData, printing and getData all read
        ' kensaku_subform, so it must exist before any of them run.
        Clear条件txt()
        m現在表示ページ = 1
    End Sub
    ''' <summary>
    ''' itemList is not used; only the registration panel and the clear, search and print buttons
    ''' are switched.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        With クライアントForm
            .Pnl登録ボタン.Enabled = isEnabled
            .btnクリア.Enabled = isEnabled
            .btn検索条件設定.Enabled = isEnabled
            .btn印刷.Enabled = isEnabled
        End With

    End Sub
    Private Sub AddHandler_Sub()
        With クライアントForm

            AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン
            AddHandler .btn経過記録.Click, AddressOf クライアントForm_btn経過記録_Click
            AddHandler .btn食事水分.Click, AddressOf クライアントForm_btn食事水分_Click
            AddHandler .btn排泄.Click, AddressOf クライアントForm_btn排泄_Click
            AddHandler .btnバイタル.Click, AddressOf クライアントForm_btnバイタル_Click
            AddHandler .btn入浴.Click, AddressOf クライアントForm_btn入浴_Click

            AddHandler .btn検索条件設定.Click, AddressOf クライアントForm_btn検索条件設定_Click
            AddHandler .btnクリア.Click, AddressOf クライアントForm_btnクリア_Click
            AddHandler .LinkLblページ遷移1.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移2.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移3.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移4.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移5.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLbl前へ.Click, AddressOf クライアントForm_LinkLbl前へ_Clcik
            AddHandler .LinkLbl次へ.Click, AddressOf クライアントForm_LinkLbl次へ_Clcik
            AddHandler .LinkLbl最初へ.Click, AddressOf クライアントForm_LinkLbl最初へ_Clcik
            AddHandler .LinkLbl最後へ.Click, AddressOf クライアントForm_LinkLbl最後へ_Clcik
            AddHandler .LinkLbl記録日時.Click, AddressOf クライアントForm_LinkLbl記録日時_Click
        End With
    End Sub
    '画面制御---------------------------------------------------------------------------------------------
    ''' <summary>
    ''' 画面に入るFromの動作
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Buttons are enabled only when a resident key is set. The order matters: LoadData sets
        ' mページボタン数 and may move m現在表示ページ to a reselected record, and both drawing methods then
        ' read those values.
        Me.InvokeEnabledControls(Nothing, Not "" = mFirstCare_共通情報.Selected利用者Key)

        LoadData()
        Setページ遷移ボタン表示()
        Data2Screen()
        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

    End Sub

    ''' <summary>
    ''' Does nothing when the form has no resident panel; otherwise fills it from the resident data
    ''' fetched for the key.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        If Me.クライアントForm.My利用者パネル1 Is Nothing Then
            Return
        End If

        Dim mCashRiyosya As cCashRiyosya
        mCashRiyosya = Get利用者情報(PK_Key)
        m利用者パネル情報.Set利用者パネル情報(Me.クライアントForm.My利用者パネル1, mCashRiyosya, Nothing)

    End Sub

    Private mPrinter As c印刷_日常業務_ケア記録
    ''' <summary>
    ''' Filled only by the print button and kept apart from ListImpケア記録, so printing does not change
    ''' what is on screen.
    ''' </summary>
    Private List印刷用Impケア記録 As New List(Of Iデータ_ケア記録)
    Private m検索キーワード As String
    Private m検索_キーワードリスト As New List(Of String)
    ''' <summary>
    ''' The merged, sorted list of every record kind currently shown; Data2Screen pages through it.
    ''' </summary>
    Private ListImpケア記録 As New List(Of Iデータ_ケア記録)
    Private StartDate As DateTime
    Private EndDate As DateTime
    ''' <summary>
    ''' Stored as "[FK_利用者] = '&lt;key&gt;' And" with the trailing And, so execSQLmakeDataList can
    ''' put it straight in front of the date condition.
    ''' </summary>
    Private _pStrFK_利用者 As String = ""
    Private _pStr分類リスト As cケア記録_データ_検索条件.コントロール情報()
    Private _pStr報告者番号 As String = ""
    Private _pStrサービス種類 As String = ""
    Private _p経過記録分類 As String = ""
    Private _p経過記録表示有無 As Boolean = False
    ''' <summary>
    ''' One-based page number; page p shows list indices (p-1)*30 to p*30-1.
    ''' </summary>
    Private m現在表示ページ As Integer = 1

    ''' <summary>
    ''' Reloads the conditions and runs every query again for printing, then drops 経過記録 entries not
    ''' marked for printing; when nothing is left, only a message is shown.
    ''' </summary>
    Private Sub Click_印刷ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.クライアントForm

            Me.Load検索条件()
            'リストの重い処理を移動
            List印刷用Impケア記録 = Me.CreateListImpケア記録()
            印刷用ケア記録リスト_経過記録印刷対象外は除外(List印刷用Impケア記録)

            If List印刷用Impケア記録.Count = 0 Then

                MessageBox.Show("印刷対象のデータが存在しません。")
            Else
                Dim kensaku As cケア記録_データ_検索条件.検索条件

                kensaku = kensaku_subform.get検索条件セット()


                ' The printer gets the form, the selected resident key, the filtered list and the
                ' current condition set.
                mPrinter = New c印刷_日常業務_ケア記録(クライアントForm, mFirstCare_共通情報.Selected利用者Key, List印刷用Impケア記録, kensaku_subform.get検索条件セット)

                mPrinter.DoPrint()
            End If
        End With

    End Sub

#Region "5v/"

    ''' <summary>
    ''' Walks the list from the end so that RemoveAt does not shift entries not yet visited. Only
    ''' 経過記録 entries whose 印刷オプション is not "1" are removed; every other record kind is kept.
    ''' </summary>
    Private Sub 印刷用ケア記録リスト_経過記録印刷対象外は除外(
            ByVal argTargetList As List(Of Iデータ_ケア記録)
            )

        For i As Integer = argTargetList.Count - 1 To 0 Step -1
            Dim iImp As Iデータ_ケア記録 = argTargetList.Item(i)

            If TypeOf (iImp) Is cデータ_ケア記録用_経過記録 Then
                Dim iData As cデータ_ケア記録用_経過記録
                iData = iImp
                If iData.印刷オプション <> "1" Then
                    argTargetList.RemoveAt(i)
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Builds a regular expression in which each character becomes a bracket class holding its
    ''' narrow, wide, hiragana, katakana and upper/lower case forms, so highlighting ignores width,
    ''' kana and case. For "a" the class is "[aａａａaaａAＡ]"; repeated members are harmless. Regex
    ''' metacharacters are escaped with a backslash and paired only with their wide form, with ￥ for
    ''' a backslash and ’ for an apostrophe.
    ''' </summary>
    Public Shared Function Make正規表現_RichText_検索文字列(ByVal mojiStr As String) As String
        Dim 半角文字比較 As String
        Dim rslt As String = ""

        For i As Integer = 1 To Len(mojiStr)
            半角文字比較 = StrConv(Mid(mojiStr, i, 1), VbStrConv.Narrow)
            If InStr("[]<>()\?!*+-=/#^$,|:.'", 半角文字比較) > 0 Then
                rslt = rslt & "[\" & 半角文字比較 & IIf("\" = 半角文字比較, "￥", IIf("'" = 半角文字比較, "’", StrConv(半角文字比較, VbStrConv.Wide))) & "]"

            Else
                rslt = rslt &
                    "[" & 半角文字比較 & StrConv(半角文字比較, VbStrConv.Wide) &
                    StrConv(StrConv(半角文字比較, VbStrConv.Wide), VbStrConv.Hiragana) &
                    StrConv(StrConv(半角文字比較, VbStrConv.Wide), VbStrConv.Katakana) &
                    StrConv(StrConv(半角文字比較, VbStrConv.Katakana), VbStrConv.Narrow) &
                    LCase(半角文字比較) & StrConv(LCase(半角文字比較), VbStrConv.Wide) &
                    UCase(半角文字比較) & StrConv(UCase(半角文字比較), VbStrConv.Wide) _
                    & "]"

            End If
        Next

        Return rslt
    End Function
    ''' <summary>
    ''' Builds a LIKE pattern for a substring match by wrapping the text in %. Characters from the
    ''' special list are put in brackets so they match literally, e.g. "50%" becomes "%50[%]%",
    ''' while a comma becomes "&amp;C_" and an apostrophe "&amp;Q_".
    ''' </summary>
    Public Shared Function Make正規表現_SQLServer_Like句_検索文字列(ByVal mojiStr As String) As String
        Dim 半角文字比較 As String
        Dim rslt As String = ""

        For i As Integer = 1 To Len(mojiStr)
            半角文字比較 = Mid(mojiStr, i, 1)
            If InStr("%[<>()\?!*+-=/#^$,|:.'_", 半角文字比較) > 0 Then
                If "," = 半角文字比較 Then
                    rslt = rslt & "&C_"
                ElseIf "'" = 半角文字比較 Then
                    rslt = rslt & "&Q_"
                Else
                    rslt = rslt & "[" & IIf("'" = 半角文字比較, "''", 半角文字比較) & "]"
                End If

            Else
                rslt = rslt & 半角文字比較

            End If
        Next

        Return "%" & rslt & "%"
    End Function

    ''' <summary>
    ''' ORs one LIKE test per non-empty keyword and wraps the group in parentheses, e.g. field 内容
    ''' with {"熱","咳"} gives " And ([内容] Like '%熱%' Or [内容] Like '%咳%') ". If no keyword is left,
    ''' the result is "" and no And is added.
    ''' </summary>
    Private Function make検索キーワードSQL(ByVal iフィールド名 As String, ByVal i検索キーワードList_入力 As List(Of String), Optional ByVal isAnd追加 As Boolean = True) As String

        Dim rslt As String = ""
        For Each iList As List(Of String) In New List(Of String)() {i検索キーワードList_入力}
            For Each strkey As String In iList
                If strkey <> "" Then
                    If rslt <> "" Then
                        rslt = rslt & " Or "
                    End If
                    rslt = rslt & "[" & iフィールド名 & "] Like '" & Make正規表現_SQLServer_Like句_検索文字列(strkey) & "'"
                End If
            Next
        Next
        If rslt <> "" Then
            rslt = IIf(isAnd追加, " And", "") & " (" & rslt & ") "
        End If
        Return rslt
    End Function
    ''' <summary>
    ''' Appends a condition that the field is neither empty nor NULL, used when a category's second
    ''' flag is "1".
    ''' </summary>
    Private Sub make検索キーワードSQL_必須(ByVal iフィールド名 As String, ByRef SQLString As String, Optional ByVal isAnd追加 As Boolean = True)
        SQLString = SQLString & IIf(isAnd追加, " And", "") _
            & " [" & iフィールド名 & "] <> ''" _
            & " AND [" & iフィールド名 & "] IS NOT NULL "
    End Sub

    ''' <summary>
    ''' Adds keyword conditions only when a keyword was typed; if it held nothing but spaces, the
    ''' list is empty and nothing is appended.
    ''' </summary>
    Private Sub makeSQL検索キーワード(ByVal FieldName内容 As String, ByRef SQLString As String, ByVal AndExists As Boolean)
        If m検索キーワード <> "" Then
            SQLString = SQLString & Me.make検索キーワードSQL(FieldName内容, Me.m検索_キーワードリスト, AndExists)

        End If
    End Sub
    ''' <summary>
    ''' Puts the keyword test inside an EXISTS over the detail table, joined by FK_機能訓練記録_基本. With
    ''' no keyword, the EXISTS keeps only the join, so a main record matches only when it has at
    ''' least one detail row.
    ''' </summary>
    Private Sub makeSQL検索キーワード_機能訓練(ByVal FieldName内容 As String, ByVal TableNameSub As String, ByRef SQLString As String)
        SQLString = SQLString & " AND EXISTS(SELECT * FROM " & TableNameSub & " WHERE FK_機能訓練記録_基本 = PK_機能訓練記録_基本 "
        Me.makeSQL検索キーワード(FieldName内容, SQLString, True)
        SQLString = SQLString & " )"
    End Sub
    Private Sub makeSQL検索報告者(ByVal FieldName報告者 As String, ByVal Str報告者 As String, ByVal List職種 As List(Of String), ByRef SQLString As String)
        SQLString = SQLString & Me.Set報告者検索SQL(Str報告者, FieldName報告者, List職種)
    End Sub
    ''' <summary>
    ''' "0" means every service type, so nothing is appended; "" matches records with an empty or
    ''' NULL type; any other value must match exactly, with single quotes doubled.
    ''' </summary>
    Private Sub makeSQL検索サービス(ByRef SQLString As String)
        If Me.kensaku_subform.get検索条件セット.サービス種類番号 = "0" Then '全てを選択
        ElseIf Me.kensaku_subform.get検索条件セット.サービス種類番号 = "" Then
            SQLString = SQLString & String.Format(" And ([サービス種類] = '' OR [サービス種類] Is Null )")
        Else
            SQLString = SQLString & String.Format(" And [サービス種類] = '{0}'", Replace(Me.kensaku_subform.get検索条件セット.サービス種類番号, "'", "''"))
        End If
    End Sub
    ''' <summary>
    ''' "0" adds nothing; "15" or "72" also match rows with an empty or NULL service type. Any other
    ''' value appends a NOT EXISTS over the plan table with no join condition, so rows pass only
    ''' when that table has no rows at all.
    ''' </summary>
    Private Sub makeSQL検索サービス_機能訓練(ByRef SQLString As String)
        If Me.kensaku_subform.get検索条件セット.サービス種類番号 = "0" Then '全てを選択
            'デフォルトの場合、このＳＱＬ文を削除する。
        ElseIf Me.kensaku_subform.get検索条件セット.サービス種類番号 = "15" OrElse Me.kensaku_subform.get検索条件セット.サービス種類番号 = "72" Then    '短期入所療養介護
            SQLString = SQLString & String.Format(" AND ( [サービス種類] = '{0}' OR [サービス種類] = '' OR [サービス種類] IS NULL ) ", Replace(Me.kensaku_subform.get検索条件セット.サービス種類番号, "'", "''"))
        Else
            '機能訓練からのサービス種類検索で指定するサービス種類は、
            '短期入所療養介護以外であり、サービス対象外で絞込み
            SQLString = SQLString & " AND NOT EXISTS(SELECT * FROM T_サービス計画_提供_機能訓練計画書01_基本) "
        End If
    End Sub

    ''' <summary>
    ''' Builds the WHERE text as the resident condition, then an inclusive range on the given date
    ''' field, then the extra fragments. The dates go in through String.Format with their default
    ''' text form.
    ''' </summary>
    Private Function execSQLmakeDataList(Of T As New)(ByVal BunruiString As String, ByVal FieldName記録日時 As String, ByVal TableName As String, StartDate As DateTime, EndDate As DateTime, ByVal StrFK_利用者 As String, ByVal SQLString As String) As List(Of T)
        execSQLmakeDataList = New List(Of T)(cデータ_基本.MakeリストOf基本データ(Of T)(TableName, String.Format("{0} [{4}] >= '{1}' And [{4}] <= '{2}' {3}", StrFK_利用者, StartDate, EndDate, SQLString, FieldName記録日時), "", ""))


    End Function
    ''' <summary>
    ''' Skipped when 経過記録 display is off. Rows must always have サービス名称 '提供'; a category filter is
    ''' added unless the category is empty or equals the 経過記録-only name, which stands for every 経過記録
    ''' category. Keyword, reporter and service-type conditions follow.
    ''' </summary>
    Private Sub Load経過記録(Of T As New)(ByVal argListImp As List(Of Iデータ_ケア記録), ByVal BunruiString As String, ByVal FieldName内容 As String, ByVal FieldName報告者 As String, ByVal FieldName記録日時 As String, ByVal TableName As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime, ByVal StrFK_利用者 As String, ByVal Str分類 As String, ByVal Str報告者 As String, ByVal List職種 As List(Of String), ByVal 表示有無 As Boolean)
        If 表示有無 = False Then Exit Sub

        Dim sqlCreate As String
        sqlCreate = "And [サービス名称] = '提供' "

        If Str分類 <> "" Then
            If m分類_経過記録_名称 <> Str分類 Then
                sqlCreate = sqlCreate & String.Format("And [分類] = '{0}'", Replace(Str分類, "'", "''"))
            End If
        End If

        makeSQL検索キーワード(FieldName内容, sqlCreate, True)
        '報告者条件
        makeSQL検索報告者(FieldName報告者, Str報告者, List職種, sqlCreate)
        'サービス種類条件
        makeSQL検索サービス(sqlCreate)


        Dim mData As Iデータ_ケア記録
        For Each mData In execSQLmakeDataList(Of T)(BunruiString, FieldName記録日時, TableName, StartDate, EndDate, StrFK_利用者, sqlCreate)
            argListImp.Add(mData)
        Next
    End Sub
    ''' <summary>
    ''' Skipped when the 経過記録-only category is selected. Str分類(0) is the chosen category and
    ''' Str分類(1) is a flag in which "2" excludes this kind. Each loaded record is cast to
    ''' cデータ_機能訓練記録01_基本 and given its detail list before it is added, so T must be that type.
    ''' </summary>
    Private Sub Load機能訓練記録(Of T As New)(ByVal argListImp As List(Of Iデータ_ケア記録), ByVal BunruiString As String, ByVal FieldName内容 As String, ByVal FieldName報告者 As String, ByVal FieldName記録日時 As String, ByVal TableNameMain As String, ByVal TableNameSub As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime, ByVal StrFK_利用者 As String, ByVal Str分類() As String, ByVal Str報告者 As String, ByVal List職種 As List(Of String))
        If m分類_経過記録_名称 <> Str分類(0) Then
            Dim sqlCreate As String = ""
            Dim TableName As String = TableNameMain
            'キーワードがある場合
            makeSQL検索キーワード_機能訓練(FieldName内容, TableNameSub, sqlCreate)
            '報告者条件
            makeSQL検索報告者(FieldName報告者, Str報告者, List職種, sqlCreate)
            'サービス種類条件
            makeSQL検索サービス_機能訓練(sqlCreate)

            ' The query runs only when no category is chosen or this kind is the chosen one.
            If Str分類(0) = "" Or Str分類(0) = BunruiString Then
                If Str分類(1) <> "2" Then '除外
                    Dim mData As Iデータ_ケア記録
                    Dim mPk_機能訓練記録_基本 As New List(Of String)
                    For Each mData In execSQLmakeDataList(Of T)(BunruiString, FieldName記録日時, TableName, StartDate, EndDate, StrFK_利用者, sqlCreate)
                        Dim data計画書情報 As cデータ_機能訓練記録01_基本
                        data計画書情報 = mData
                        '１件リスト作成
                        Dim data計画書実施状況 As New Listデータ_機能訓練記録02_詳細(data計画書情報.FK_利用者, data計画書情報.PK_機能訓練記録_基本, Nothing)
                        data計画書情報._p詳細02データ_リスト = data計画書実施状況
                        '１件データ登録
                        argListImp.Add(mData)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' General loader for the daily-record tables: the same skip rules as Load機能訓練記録, plus flag "1"
    ''' in Str分類(1), which requires the content field to be non-empty.
    ''' </summary>
    Private Sub Loadケア記録(Of T As New)(ByVal argListImp As List(Of Iデータ_ケア記録), ByVal BunruiString As String, ByVal FieldName内容 As String, ByVal FieldName報告者 As String, ByVal FieldName記録日時 As String, ByVal TableName As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime, ByVal StrFK_利用者 As String, ByVal Str分類() As String, ByVal Str報告者 As String, ByVal List職種 As List(Of String))
        If m分類_経過記録_名称 <> Str分類(0) Then
            Dim sqlCreate As String = ""
            'キーワードがある場合
            makeSQL検索キーワード(FieldName内容, sqlCreate, True)
            If Str分類(1) = "1" Then    'キーワード有りチェックボックスが選択されている場合
                make検索キーワードSQL_必須(FieldName内容, sqlCreate, True)
            End If
            '報告者条件
            makeSQL検索報告者(FieldName報告者, Str報告者, List職種, sqlCreate)

            'サービス種類条件
            makeSQL検索サービス(sqlCreate)

            If Str分類(0) = "" Or Str分類(0) = BunruiString Then
                If Str分類(1) <> "2" Then '除外

                    Dim mData As Iデータ_ケア記録
                    For Each mData In execSQLmakeDataList(Of T)(BunruiString, FieldName記録日時, TableName, StartDate, EndDate, StrFK_利用者, sqlCreate)
                        argListImp.Add(mData)
                    Next
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Like Loadケア記録, but only rows with a ケア記録分類 are loaded. The service type is not added to the
    ''' SQL; instead each record loads its paid-service data, and the record is kept when the
    ''' selected type is "0" or equals its _サービス種類.
    ''' </summary>
    Private Sub Load課金記録(Of T As New)(ByVal argListImp As List(Of Iデータ_ケア記録), ByVal BunruiString As String, ByVal FieldName内容 As String, ByVal FieldName報告者 As String, ByVal FieldName記録日時 As String, ByVal TableName As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime, ByVal StrFK_利用者 As String, ByVal Str分類() As String, ByVal Str報告者 As String, ByVal List職種 As List(Of String))
        If m分類_経過記録_名称 <> Str分類(0) Then
            Dim sqlCreate As String = ""
            'キーワードがある場合
            makeSQL検索キーワード(FieldName内容, sqlCreate, True)
            If Str分類(1) = "1" Then    'キーワード有りチェックボックスが選択されている場合
                make検索キーワードSQL_必須(FieldName内容, sqlCreate, True)
            End If
            '報告者条件
            makeSQL検索報告者(FieldName報告者, Str報告者, List職種, sqlCreate)
            '課金記録 ケア記録分類あり条件
            sqlCreate = sqlCreate & " And ケア記録分類 IS NOT NULL"
            If Str分類(0) = "" Or Str分類(0) = BunruiString Then
                If Str分類(1) <> "2" Then '除外

                    Dim mData As Iデータ_ケア記録
                    For Each mData In execSQLmakeDataList(Of T)(BunruiString, FieldName記録日時, TableName, StartDate, EndDate, StrFK_利用者, sqlCreate)
                        Dim data課金 = CType(mData, cデータ_ケア記録用_課金記録)
                        data課金.load有料サービス情報Atケア記録()

                        'サービス種類条件
                        If Me.kensaku_subform.get検索条件セット.サービス種類番号 = "0" OrElse Me.kensaku_subform.get検索条件セット.サービス種類番号 = data課金._サービス種類 Then
                            argListImp.Add(mData)
                        End If
                    Next
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows a wait cursor while the conditions are reread, every query runs again and the page
    ''' count and reselected row are recomputed.
    ''' </summary>
    Private Sub LoadData()
        クライアントForm.Cursor = Cursors.WaitCursor
        Me.Load検索条件()
        ListImpケア記録 = Me.CreateListImpケア記録()
        Me.Adjustページボタン()
        クライアントForm.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Copies the current search conditions into the fields that the loaders and the SQL builders
    ''' read.
    ''' </summary>
    Private Sub Load検索条件()
        Dim 条件 As cケア記録_データ_検索条件.検索条件
        Dim listキーワード As List(Of String)
        Dim strキーワード As String
        条件 = kensaku_subform.get検索条件セット()
        Me.List職種 = New List(Of String)
        '////////////////期間検索などの処理
        If 条件.期間指定有 Then '検索開始日時を条件で使う場合
            ' With a period given, the end is that day at 23:59 so the whole end day is included.
            ' An empty start becomes a fixed early date, and an empty end falls back to the start
            ' day at 23:59.
            Me.StartDate = 条件.開始日
            Me.EndDate = fc.d日付関係.西暦YMD(条件.終了日) & " 23:59"
            If mAdo.isNullDate(条件.開始日) Then
                Me.StartDate = CDate("2000/1/1")
            End If
            If mAdo.isNullDate(条件.終了日) Then
                Me.EndDate = fc.d日付関係.西暦YMD(条件.開始日) & " 23:59"
            End If
        Else '期間指定がない場合
            ' Without a period, the range runs from a date computed from today with an offset of
            ' -50 up to 23:59 today.
            Me.StartDate = fc.d日付関係.翌年または前年(fc.d日付関係.当日(), -50)
            Me.EndDate = fc.d日付関係.西暦YMD(fc.d日付関係.当日()) & " 23:59"
        End If
        Me._pStrサービス種類 = 条件.サービス種類番号
        ' Get報告者 never returns Nothing, so the number is always taken; "" means every reporter.
        If Not 条件.Get報告者() Is Nothing Then
            Me._pStr報告者番号 = 条件.報告者番号
        End If
        Me.m検索キーワード = 条件.キーワード
        listキーワード = New List(Of String)(Split(Replace(条件.キーワード, ChrW(12288), " "), " "))
        Me.m検索_キーワードリスト = New List(Of String)
        For Each strキーワード In listキーワード
            If strキーワード <> "" Then
                Me.m検索_キーワードリスト.Add(strキーワード)
            End If
        Next

        ' Single quotes in the key are doubled so the key stays a single SQL string literal.
        Me._pStrFK_利用者 = "[FK_利用者] = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "' And"
        Me._p経過記録分類 = 条件.経過記録分類
        Me._p経過記録表示有無 = 条件.経過記録表示
        Me._pStr分類リスト = 条件.分類
    End Sub
    ''' <summary>
    ''' Calls one loader per record kind, each with its own table, content, reporter and date field
    ''' names, and its own category/flag pair from get個別分類. The merged result is sorted in the
    ''' current direction, so a reload keeps the order the user picked.
    ''' </summary>
    Private Function CreateListImpケア記録() As List(Of Iデータ_ケア記録)
        Dim rslt As New List(Of Iデータ_ケア記録)
        Me.Load経過記録(Of cデータ_ケア記録用_経過記録)(rslt, Me.m分類_経過記録_名称, "支援経過内容", "報告者", "年月日", "T_サービス計画_介護支援経過", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, Me._p経過記録分類, Me._pStr報告者番号, Me.List職種, Me._p経過記録表示有無)

        Me.Loadケア記録(Of cデータ_ケア記録用_食事摂取記録)(rslt, Me.m分類_食事水分_名称, "メモ", "職員コード", "対象年月日", "T_日常業務_食事摂取記録", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, kensaku_subform.get検索条件セット.get個別分類(Me.m分類_食事水分_名称), Me._pStr報告者番号, Me.List職種)
        Me.Loadケア記録(Of cデータ_ケア記録用_バイタル記録)(rslt, Me.m分類_バイタル_名称, "コメント", "職員コード", "記録日時", "T_日常業務_バイタル", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, kensaku_subform.get検索条件セット.get個別分類(Me.m分類_バイタル_名称), Me._pStr報告者番号, Me.List職種)
        Me.Loadケア記録(Of cデータ_ケア記録用_排泄記録)(rslt, Me.m分類_排泄記録_名称, "コメント", "記録者", "記録日時", "T_日常業務_排泄記録", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, kensaku_subform.get検索条件セット.get個別分類(Me.m分類_排泄記録_名称), Me._pStr報告者番号, Me.List職種)
        Me.Loadケア記録(Of cデータ_ケア記録用_入浴記録)(rslt, Me.m分類_入浴記録_名称, "メモ", "職員コード", "対象年月日", "T_日常業務_入浴記録", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, kensaku_subform.get検索条件セット.get個別分類(Me.m分類_入浴記録_名称), Me._pStr報告者番号, Me.List職種)
        Me.Loadケア記録(Of cデータ_おたより帳)(rslt, Me.m分類_お便りノート_名称, "内容", "職員コード", "対象年月日", "T_日常業務_おたより帳", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, kensaku_subform.get検索条件セット.get個別分類(Me.m分類_お便りノート_名称), Me._pStr報告者番号, Me.List職種)
        Me.Loadケア記録(Of cデータ_サービス開始終了記録)(rslt, Me.m分類_サービス開始終了時刻_名称, "メモ", "職員コード", "対象年月日", "T_日常業務_サービス開始終了記録", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, kensaku_subform.get検索条件セット.get個別分類(Me.m分類_サービス開始終了時刻_名称), Me._pStr報告者番号, Me.List職種)
        Me.Load機能訓練記録(Of cデータ_機能訓練記録01_基本)(rslt, Me.m分類_機能訓練記録_名称, "特記事項", "報告者", "対象年月日", "T_日常業務_機能訓練記録01_基本", "T_日常業務_機能訓練記録02_詳細", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, kensaku_subform.get検索条件セット.get個別分類(Me.m分類_機能訓練記録_名称), Me._pStr報告者番号, Me.List職種)
        Me.Load課金記録(Of cデータ_ケア記録用_課金記録)(rslt, Me.m分類_課金記録_名称, "コメント", "職員コード", "記録日時", "T_実績管理_居住サービス割当", Me.StartDate, Me.EndDate, Me._pStrFK_利用者, kensaku_subform.get検索条件セット.get個別分類(Me.m分類_課金記録_名称), Me._pStr報告者番号, Me.List職種)
        rslt.Sort(New compareケア記録by記録日時(mIs降順))
        Return rslt
    End Function

#End Region
#Region "5v"
    ''' <summary>
    ''' Holds the total page count once Adjustページボタン has run; 4 is only the starting value.
    ''' </summary>
    Private mページボタン数 As Integer = 4
    Private Sub Adjustページボタン()
        ' Pages are rounded up, e.g. 61 records / 30 = 2.03 gives 3 pages; an empty list gives 0.
        Me.mページボタン数 = Math.Ceiling(Me.ListImpケア記録.Count / Me.m表示行数)

        ' -1 means no row is highlighted. When a reselect key is set, the page and in-page
        ' position of the matching record are computed, e.g. index 45 gives page Fix(45/30)+1 = 2
        ' and position 45-30 = 15.
        Me.mページ内相対位置 = -1
        If "" <> Me.m選択行_更新キー Then
            For i = 0 To Me.ListImpケア記録.Count - 1
                If CType(Me.ListImpケア記録(i), cデータ_基本).更新キー = Me.m選択行_更新キー Then
                    Me.m現在表示ページ = Fix(i / m表示行数) + 1
                    Me.mページ内相対位置 = i - (Me.m現在表示ページ - 1) * m表示行数
                    Exit For
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' A reporter value gives an equality test on it. With no reporter value, a single 職種 entry
    ''' gives one equality test, several entries give a bracketed OR group, and an empty list gives
    ''' "". The second test reduces to "reporter is not empty" because And binds tighter than Or.
    ''' </summary>
    Private Function Set報告者検索SQL(ByVal i検索対象 As String, ByVal i検索レコード As String, ByVal iList職種 As List(Of String)) As String
        Dim rslt As String = ""
        Dim whenStr As String = ""
        If i検索対象 = "" And iList職種.Count = 1 Then
            'option無で一人
            rslt = rslt & String.Format("And [{0}] = '{1}'", i検索レコード, Replace(iList職種(0), "'", "''"))
        ElseIf i検索対象 <> "" Or i検索対象 <> "" And iList職種.Count = 0 Then
            'option有
            rslt = rslt & String.Format("And [{0}] = '{1}'", i検索レコード, Replace(i検索対象, "'", "''"))
        ElseIf i検索対象 = "" And iList職種.Count > 0 Then
            'option無で複数人
            For i As Integer = 0 To iList職種.Count - 1
                If i = 0 Then
                    rslt = rslt & String.Format(" And ([{0}] = '{1}'", i検索レコード, Replace(iList職種(i), "'", "''"))
                Else
                    rslt = rslt & String.Format(" Or [{0}] = '{1}'", i検索レコード, Replace(iList職種(i), "'", "''"))
                End If
            Next
            rslt = rslt & ")"
        End If
        Set報告者検索SQL = rslt
    End Function

    Dim m検索_職種 As String
    '画面設定-------------------------------------------------------------------------------------
    Dim mページ内相対位置 As Integer
    ''' <summary>
    ''' Update key of the record to highlight after the next reload; Data2Screen clears it once that
    ''' row has been highlighted.
    ''' </summary>
    Dim m選択行_更新キー As String
    ''' <summary>
    ''' Key of the record saved by the last dialog that returned OK; "" after a cancelled dialog.
    ''' </summary>
    Dim m直前登録_更新キー As String = ""
    ''' <summary>
    ''' Draws the current page into the reused row controls. Every child of pnl表示部_内 is cast to
    ''' ケア記録行表示Ctl, so the panel must hold nothing else.
    ''' </summary>
    Private Sub Data2Screen()
        Dim ActiveControl As ケア記録行表示Ctl
        クライアントForm.lbl表示件数.Text = "全 0 件"
        ' With no records, every row is hidden and the navigation links are disabled; the "0
        ' results" message appears only when a resident is selected.
        If Me.ListImpケア記録.Count = 0 Then

            For Each aaa In クライアントForm.pnl表示部_内.Controls
                Dim control = CType(aaa, TelmeVik.ケア記録行表示Ctl)
                control.Visible = False
            Next
            With クライアントForm
                .LinkLbl前へ.Enabled = False
                .LinkLbl最初へ.Enabled = False
                .LinkLbl最後へ.Enabled = False
                .LinkLbl次へ.Enabled = False
                .LinkLbl記録日時.Enabled = False
            End With
            If "" <> mFirstCare_共通情報.Selected利用者Key Then MsgBox("検索結果は0件でした。")
            Exit Sub
        End If
        クライアントForm.LinkLbl記録日時.Enabled = True
        Dim ctl_pos_y As Integer = 0
        Dim TopDispIndex = ((Me.m現在表示ページ * Me.m表示行数) - 1)
        Dim topIndex As Integer = Me.m現在表示ページ - 1
        ActiveControl = Nothing
        Dim CtlindexonPanel As Integer = 0
        ' Row index i of the list maps to the CtlindexonPanel-th control; each control is cleared
        ' first so nothing from the previous page is left behind.
        For i = topIndex * m表示行数 To TopDispIndex
            Dim body_ctl As ケア記録行表示Ctl
            body_ctl = クライアントForm.pnl表示部_内.Controls(CtlindexonPanel)
            body_ctl.BackColor = Color.White

            CtlindexonPanel = CtlindexonPanel + 1
            With body_ctl
                .lbl記録日時.Text = ""
                .lbl分類.Text = ""
                .rtxt内容.Text = ""
                .lblサービス種類.Text = ""
                .lbl報告者.Text = ""
                .MyImage1._Clear()
                .MyImage1.Visible = False
                .MyImage1.Width = 150
                .MyImage1.Height = 100
                .MyImage1._IsOrg拡大率 = True
            End With

            ' Controls beyond the end of the list stay hidden, e.g. the last page of 45 records
            ' uses 15 rows and hides the other 15.
            If i >= ListImpケア記録.Count Then
                body_ctl.Visible = False
            Else
                ' CtlindexonPanel has already been incremented, so position 15 matches the 16th
                ' control.
                If CtlindexonPanel = Me.mページ内相対位置 + 1 Then
                    ActiveControl = body_ctl
                End If
                body_ctl.Visible = True
                ' The text box position and width are reset before the record fills the row, so a
                ' reused row always starts from the same layout.
                body_ctl.rtxt内容.Location = New Point(290, 1)
                body_ctl.rtxt内容.Width = 464
                body_ctl.mデータ = ListImpケア記録(i)
                ListImpケア記録(i).Showデータtoケア記録行Ctl(body_ctl, Me.m検索_職種)
            End If

            With body_ctl
                .Top = ctl_pos_y
                .rtxt内容.BackColor = Color.White
                .rtxt内容.ForeColor = Color.Black
                ' The height covers the lines of text plus one spare line: text whose last line
                ' index is 2 gets 4 * FontHeight. A taller image stretches the text box; otherwise
                ' the image is shrunk to the text, and the labels and the row take the same
                ' height.
                .rtxt内容.Height = (.rtxt内容.GetLineFromCharIndex(.rtxt内容.TextLength) + 2) * (.FontHeight)
                If (Not .MyImage1._IsEmpty() And .rtxt内容.Height < .MyImage1.Height) Then
                    .rtxt内容.Height = .MyImage1.Height
                Else
                    .MyImage1.Height = .rtxt内容.Height
                End If
                .lbl記録日時.Height = .rtxt内容.Height
                .lbl分類.Height = .rtxt内容.Height
                .lblサービス種類.Height = .rtxt内容.Height
                .lbl報告者.Height = .rtxt内容.Height
                .Height = .rtxt内容.Height
                If .Visible Then
                    Dim colorList() As Color = New Color() { _
                        Color.Pink _
                        , Color.Yellow _
                        , Color.LightSkyBlue _
                        , Color.RosyBrown _
                        , Color.LightGreen _
                        , Color.LightSteelBlue _
                        , Color.HotPink _
                        , Color.Plum _
                        , Color.DarkViolet _
                        , Color.Gray _
                    }

                    ' Only the first nine keywords are coloured, each with its own background
                    ' colour from colorList.
                    For k As Integer = 0 To Math.Min(9, Me.m検索_キーワードリスト.Count) - 1
                        Me.RichTextSetColor(.rtxt内容, cケア記録.Make正規表現_RichText_検索文字列(Me.m検索_キーワードリスト(k)), colorList(k))
                    Next
                End If
                ' The next row starts where this one ends, because row heights differ.
                ctl_pos_y = .Top + .Height
            End With

        Next
        With クライアントForm
            ' E.g. page 2 of 45 records shows "31 件 ～ 45 件 ／ 全 45 件".
            Dim 二Start = ((m表示行数 * (Me.m現在表示ページ - 1)) + 1)
            Dim 二End = Math.Min(m表示行数 * Me.m現在表示ページ, Me.ListImpケア記録.Count)
            .lbl表示件数.Text = Format(二Start, "#,##0") & " 件 ～ " & Format(二End, "#,##0") & " 件 ／ 全 " & Format(Me.ListImpケア記録.Count, "#,##0") & " 件"
        End With
        ' Every row's click flag is cleared first; then the reselected row, if any, is scrolled
        ' into view, marked, coloured and focused, and the reselect state is cleared so later
        ' redraws do not highlight it again.
        For Each ctl2 In クライアントForm.pnl表示部_内.Controls
            If TypeOf ctl2 Is ケア記録行表示Ctl Then
                CType(ctl2, ケア記録行表示Ctl).IsClicking = False
            End If
        Next
        If Not ActiveControl Is Nothing Then
            クライアントForm.pnl表示部_外.ScrollControlIntoView(ActiveControl)

            ActiveControl.IsClicking = True
            ActiveControl.BackColor = ActiveControl._p選択行_色
            ActiveControl.Focus()
            Me.mページ内相対位置 = -1
            Me.m選択行_更新キー = ""
        End If
    End Sub
    Private Sub クライアントForm_btnページ遷移_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The link text is the page number. The current page's link holds "[n]" but is disabled,
        ' so only plain numbers arrive here.
        Me.m現在表示ページ = CType(sender, System.Windows.Forms.LinkLabel).Text
        Setページ遷移ボタン表示()
        Data2Screen()
    End Sub
    ''' <summary>
    ''' Below page 3 the links show 1 to 5, and those past the page count are hidden. From page 3 on
    ''' they show p-2 to p+2, e.g. page 5 of 6 shows 3, 4, 5, 6, 7 with the fifth link hidden. The
    ''' link for the current page is bracketed, drawn black and disabled.
    ''' </summary>
    Private Sub Setページ遷移ボタン表示()
        With クライアントForm
            Dim linkLbl1() As System.Windows.Forms.LinkLabel = {.LinkLblページ遷移1, .LinkLblページ遷移2, .LinkLblページ遷移3, .LinkLblページ遷移4, .LinkLblページ遷移5}
            If Me.m現在表示ページ < 3 Then
                For i As Integer = 0 To 4
                    If i + 1 > mページボタン数 Then
                        linkLbl1(i).Visible = False
                    Else
                        linkLbl1(i).Visible = True
                    End If
                    linkLbl1(i).Text = i + 1
                Next
            Else
                .LinkLblページ遷移1.Text = Me.m現在表示ページ - 2
                .LinkLblページ遷移2.Text = Me.m現在表示ページ - 1
                .LinkLblページ遷移3.Text = Me.m現在表示ページ
                .LinkLblページ遷移4.Text = Me.m現在表示ページ + 1
                .LinkLblページ遷移5.Text = Me.m現在表示ページ + 2
                If Me.m現在表示ページ + 1 > mページボタン数 Then
                    .LinkLblページ遷移4.Visible = False
                Else
                    .LinkLblページ遷移4.Visible = True
                End If
                If Me.m現在表示ページ + 2 > mページボタン数 Then
                    .LinkLblページ遷移5.Visible = False
                Else
                    .LinkLblページ遷移5.Visible = True
                End If
            End If
            For i As Integer = 0 To 4
                If CDbl(linkLbl1(i).Text) = Me.m現在表示ページ Then
                    linkLbl1(i).Text = String.Format("[{0}]", linkLbl1(i).Text)
                    linkLbl1(i).LinkBehavior = LinkBehavior.NeverUnderline
                    linkLbl1(i).LinkColor = Color.Black
                    linkLbl1(i).Enabled = False
                Else
                    linkLbl1(i).LinkBehavior = LinkBehavior.AlwaysUnderline
                    linkLbl1(i).LinkColor = Color.Blue
                    linkLbl1(i).Enabled = True
                End If
            Next

            ' Previous and first are disabled on page 1, and next and last on the final page.
            If Me.m現在表示ページ = 1 Then
                .LinkLbl前へ.Enabled = False
                .LinkLbl最初へ.Enabled = False
                .LinkLbl最後へ.Enabled = True
            Else
                .LinkLbl前へ.Enabled = True
                .LinkLbl最初へ.Enabled = True
            End If

            If Me.m現在表示ページ = mページボタン数 Then
                .LinkLbl次へ.Enabled = False
                .LinkLbl最後へ.Enabled = False
            Else
                .LinkLbl次へ.Enabled = True
                .LinkLbl最後へ.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Unlike the other navigation handlers, this one runs LoadData again before drawing, so the
    ''' queries are re-run; the panel is then scrolled to its last row control.
    ''' </summary>
    Private Sub クライアントForm_LinkLbl前へ_Clcik(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.m現在表示ページ -= 1
        Setページ遷移ボタン表示()
        LoadData()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(CInt(クライアントForm.pnl表示部_内.Controls.Count) - 1))
    End Sub
    Private Sub クライアントForm_LinkLbl次へ_Clcik(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' No upper bound is checked here; 次へ is disabled on the last page by Setページ遷移ボタン表示.
        Me.m現在表示ページ += 1
        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub
    Private Sub クライアントForm_LinkLbl最初へ_Clcik(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.m現在表示ページ = 1
        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub
    Private Sub クライアントForm_LinkLbl最後へ_Clcik(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.m現在表示ページ = Me.mページボタン数
        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub
    ''' <summary>
    ''' True scrolls to the last row control, False to the first.
    ''' </summary>
    Private Sub SetScrollIntoView(iIsStrartOrEnd As Boolean)
        Dim StartOrEndIndex As Integer = 0
        If iIsStrartOrEnd Then
            StartOrEndIndex = CInt(クライアントForm.pnl表示部_内.Controls.Count) - 1
        Else
            StartOrEndIndex = 0
        End If
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(StartOrEndIndex))

    End Sub
    ''' <summary>
    ''' Returns the string unchanged unless it is empty, in which case iSpaces spaces are returned.
    ''' </summary>
    Private Function fun空文字ならスペース返却(ByVal iStr As String, ByVal iSpaces As Integer) As String
        If iStr.Length <> 0 Then Return iStr
        Return Space(iSpaces)
    End Function
    'ソート処理
    Private mIs降順 As Boolean = True

    ''' <summary>
    ''' Flips the direction and the arrow image, then sorts the list already in memory with no new
    ''' query and goes back to page 1. mIs降順 is also used by CreateListImpケア記録, so later reloads
    ''' keep this direction.
    ''' </summary>
    Private Sub クライアントForm_LinkLbl記録日時_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.mIs降順 Then
            クライアントForm.picソート.Image = My.Resources.ケア記録_昇順アロー
            Me.mIs降順 = False
        Else
            クライアントForm.picソート.Image = My.Resources.ケア記録_降順アロー
            Me.mIs降順 = True
        End If
        Me.ListImpケア記録.Sort(New compareケア記録by記録日時(mIs降順))
        Me.m現在表示ページ = 1
        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub

#Region "5v/"

    ''' <summary>
    '''期間とキーワード設定
    ''' </summary>
    Private Sub クライアントForm_btn検索条件設定_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Passes True as IsOpen; the reload after a 経過記録 registration passes False instead.
        getData(True)
    End Sub
    Private Sub クライアントForm_btnクリア_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        getDefaultData()
    End Sub
    ''' <summary>
    ''' When conditions exist they are passed into the new object so they carry over; otherwise it
    ''' starts from Nothing. The page is reset to 1 before LoadData, so a reselected record can
    ''' still move the page.
    ''' </summary>
    Private Sub getData(ByVal IsOpen As Boolean)
        If kensaku_subform.get検索条件セット Is Nothing Then
            kensaku_subform = New cケア記録_画面制御_検索条件(IsOpen, Nothing, False)
        Else
            Dim 条件 As cケア記録_データ_検索条件.検索条件 = Me.kensaku_subform.get検索条件セット
            kensaku_subform = New cケア記録_画面制御_検索条件(IsOpen, 条件, False)

        End If
        Me.m現在表示ページ = 1
        LoadData()
        Setページ遷移ボタン表示()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
        Data2Screen()
    End Sub
    ''' <summary>
    ''' Passes True as the third constructor argument. The page is reset to 1 after LoadData, which
    ''' overrides any page chosen for a reselected record.
    ''' </summary>
    Private Sub getDefaultData()
        kensaku_subform = New cケア記録_画面制御_検索条件(False, Nothing, True)
        LoadData()
        Me.m現在表示ページ = 1
        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub
    ''' <summary>
    ''' Builds the starting condition object with every argument False or Nothing.
    ''' </summary>
    Private Sub Clear条件txt()
        kensaku_subform = New cケア記録_画面制御_検索条件(False, Nothing, False)

    End Sub

    ''' <summary>
    ''' RichTextBox値をforeColorの色に設定する
    ''' </summary>
    ''' <param name="RichTxtBox">色付け対象のRichTextBox</param>
    ''' <param name="serchText">正規表現パターン</param>
    ''' <param name="foreColor">変換色</param>
    ''' <remarks>http://www.vbforums.com/showthread.php?t=506284</remarks>
    Sub RichTextSetColor(ByVal RichTxtBox As RichTextBox, ByVal serchText As String, ByVal foreColor As Color)
        ' Carriage returns are removed so that each line break counts as one character, keeping
        ' match indices in line with the box's Select positions.
        Dim s As String = RichTxtBox.Text.Replace(vbCr, "")
        '文字列が無ければ処理しない
        If serchText.Length > 0 And RichTxtBox.Text.Length > 0 Then
            Dim regex As New System.Text.RegularExpressions.Regex(serchText)
            Dim mc As System.Text.RegularExpressions.MatchCollection = regex.Matches(s)
            ' Each match gets the given colour as its background and a bold font; the parameter
            ' named foreColor sets the background. The selection is reset to (0, 0) at the end.
            RichTxtBox.HideSelection = True
            '見つかった文字列へ色を設定
            Dim m As System.Text.RegularExpressions.Match
            For Each m In mc
                RichTxtBox.Select(m.Index, m.Length)
                RichTxtBox.SelectionBackColor = foreColor
                RichTxtBox.SelectionFont = New Font(RichTxtBox.Font.FontFamily, RichTxtBox.Font.Size, FontStyle.Bold)
            Next
            'カーソルと選択状態を解除する
            RichTxtBox.Select(0, 0)
        End If
    End Sub
    ''' <summary>
    ''' クリックイベントの前にクリックしたアイテムの色などが消されるため処理メモ
    ''' </summary>
    Private Sub ケア記録行表示Ctl_MyClicking(ByVal sender As Object, e As System.EventArgs)
        For Each ctl In クライアントForm.pnl表示部_内.Controls
            CType(ctl, ケア記録行表示Ctl).BackColor = Color.White
            CType(ctl, ケア記録行表示Ctl).IsClicking = False
        Next
    End Sub
    ''' <summary>
    ''' A Nothing dialog means this kind cannot be entered here, so a message is shown instead. On
    ''' OK, the record's update key becomes both the reselect key and the last-registered key, and
    ''' the whole screen reloads so that record's page is shown and its row highlighted; the dialog
    ''' is disposed in either case.
    ''' </summary>
    Private Sub ShowDlgケア記録(ByVal dlg As Form, ByVal mdata As cデータ_基本)
        If dlg Is Nothing Then
            MsgBox("通所日付別で入力してください。")
            Exit Sub
        End If


        dlg.ShowDialog(クライアントForm)
        m直前登録_更新キー = ""
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            m選択行_更新キー = mdata.更新キー
            m直前登録_更新キー = m選択行_更新キー
            クライアントForm_Myプログラム開始()
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' After the dialog, the list is reloaded with the current conditions kept, and the just-saved
    ''' record is reselected before any follow-up paid-service dialog.
    ''' </summary>
    Private Sub クライアントForm_btn経過記録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mdata As New cデータ_ケア記録用_経過記録
        Me.ShowDlgケア記録(mdata.CreateDlgケア記録(True, Me.ケア記録_画面設定ID()), mdata)
        Me.Remake分類ComboListAfter経過記録登録()
        課金記録表示()
    End Sub
    Private Sub Remake分類ComboListAfter経過記録登録()
        ' Copies the saved key back because the reload triggered by the dialog has already cleared
        ' m選択行_更新キー; with a cancelled dialog both keys are "".
        Me.m選択行_更新キー = Me.m直前登録_更新キー
        getData(False)
    End Sub
    Private Sub クライアントForm_btn食事水分_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mdata As New cデータ_ケア記録用_食事摂取記録
        Me.ShowDlgケア記録(mdata.CreateDlgケア記録(True, Me.ケア記録_画面設定ID()), mdata)
        ' Stores "分類番号.分類" from the record for the paid-service screen, e.g. number 3 with name X
        ' gives "3.X".
        dケア記録_課金記録.課金画面用ケア記録分類 = mdata.GetString分類番号 & "." & mdata.GetString分類

        課金記録表示()
    End Sub
    Private Sub クライアントForm_btn排泄_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mdata As New cデータ_ケア記録用_排泄記録
        Me.ShowDlgケア記録(mdata.CreateDlgケア記録(True, Me.ケア記録_画面設定ID()), mdata)
        dケア記録_課金記録.課金画面用ケア記録分類 = mdata.GetString分類番号 & "." & mdata.GetString分類

        課金記録表示()
    End Sub
    Private Sub クライアントForm_btnバイタル_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mdata As New cデータ_ケア記録用_バイタル記録
        Me.ShowDlgケア記録(mdata.CreateDlgケア記録(True, Me.ケア記録_画面設定ID()), mdata)
        dケア記録_課金記録.課金画面用ケア記録分類 = mdata.GetString分類番号 & "." & mdata.GetString分類
        課金記録表示()
    End Sub
    ''' <summary>
    ''' Opens a new paid-service dialog only when Is続けて課金を登録 is set, then clears the flag so it does
    ''' not open again on the next entry.
    ''' </summary>
    Private Sub 課金記録表示()
        If dケア記録_課金記録.Is続けて課金を登録 Then
            Dim mdata課金 As New cデータ_ケア記録用_課金記録
            Me.ShowDlgケア記録(mdata課金.CreateDlgケア記録(True, Me.ケア記録_画面設定ID()), mdata課金)
            dケア記録_課金記録.Is続けて課金を登録 = False
        End If
    End Sub
    Private Sub クライアントForm_btn入浴_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mdata As New cデータ_ケア記録用_入浴記録
        Me.ShowDlgケア記録(mdata.CreateDlgケア記録(True, Me.ケア記録_画面設定ID()), mdata)
        dケア記録_課金記録.課金画面用ケア記録分類 = mdata.GetString分類番号 & "." & mdata.GetString分類

        課金記録表示()
    End Sub
    ''' <summary>
    ''' Opens the clicked row's record for editing (False as the first argument). A 経過記録 reloads
    ''' with reselection kept; any other kind stores its "分類番号.分類" for the paid-service screen.
    ''' </summary>
    Private Sub ケア記録業表示Ctl_Click(ByVal sender As Object, e As System.EventArgs, ByVal ctl As ケア記録行表示Ctl)
        Dim mImp As Iデータ_ケア記録

        mImp = ctl.mデータ

        Me.ShowDlgケア記録(ctl.mデータ.CreateDlgケア記録(False, Me.ケア記録_画面設定ID()), ctl.mデータ)

        If TypeOf (mImp) Is cデータ_ケア記録用_経過記録 Then
            Me.Remake分類ComboListAfter経過記録登録()
            dケア記録_課金記録.課金画面用ケア記録分類 = dケア記録_課金記録.課金画面用ケア記録分類
        Else
            dケア記録_課金記録.課金画面用ケア記録分類 = mImp.GetString分類番号 & "." & mImp.GetString分類
        End If
        課金記録表示()


    End Sub

    ''' <summary>
    ''' Returns "" for an empty list or an empty key, and the first display text of an entry whose
    ''' internal key matches. With no match, the key is joined to the tail of the first entry's text
    ''' from its last space, e.g. "7" with first text "5 割" gives "7 割".
    ''' </summary>
    Public Shared Function Get食事摂取量From内部キー(ByVal comboList As cComboData(), ByVal i内部キー As String) As String
        If comboList Is Nothing OrElse 0 = comboList.Length Then
            Return ""
        End If
        If "" = i内部キー Then
            Return ""
        End If
        For Each combo In comboList
            If combo.内部キー = i内部キー Then
                Return combo.表示テキスト情報(0).表示テキスト
            End If
        Next

        Dim displayStr As String = comboList(0).表示テキスト情報(0).表示テキスト
        If 0 < InStr(displayStr, " ") Then
            displayStr = Mid(displayStr, InStrRev(displayStr, " "))
        Else
            displayStr = ""
        End If

        Return "" & i内部キー & displayStr
    End Function

    ''' <summary>
    ''' Returns True for any date and key.
    ''' </summary>
    Public Shared Function Is利用者スケジュール存在チェック(ByVal i記録日時 As DateTime, ByVal i利用者Key As String) As Boolean
        Return True
    End Function

#End Region
#End Region

#Region "ソート"
    ''' <summary>
    ''' Sorts by date, but two records on the same calendar day with different sort numbers are
    ''' ordered by number instead of time; a descending comparer puts the higher number first, e.g.
    ''' numbers 2 and 1 on one day give 2 before 1 whatever their times. Records with the same date
    ''' and time, or the same number and the same full date and time, compare as 0.
    ''' </summary>
    Public Class compareケア記録by記録日時
        Implements System.Collections.Generic.IComparer(Of Iデータ_ケア記録)

        Private mIs降順 As Boolean

        Public Sub New(ByVal Is降順 As Boolean)
            Me.mIs降順 = Is降順

        End Sub
        Public Function Compare(ByVal x As Iデータ_ケア記録, ByVal y As Iデータ_ケア記録) As Integer Implements System.Collections.Generic.IComparer(Of Iデータ_ケア記録).Compare
            Dim ix As Integer = x.GetIntソート用番号
            Dim iy As Integer = y.GetIntソート用番号

            Dim dx As DateTime = x.GetDateソート用日付
            Dim dy As DateTime = y.GetDateソート用日付

            If Me.mIs降順 Then
                If dx.Date = dy.Date AndAlso ix <> iy Then
                    If ix > iy Then
                        Return -1
                    ElseIf ix < iy Then
                        Return 1
                    End If
                Else
                    If dx > dy Then
                        Return -1
                    ElseIf dx < dy Then
                        Return 1
                    End If
                End If
            Else
                If dx.Date = dy.Date AndAlso ix <> iy Then
                    If ix < iy Then
                        Return -1
                    ElseIf ix > iy Then
                        Return 1
                    End If
                Else
                    If dx < dy Then
                        Return -1
                    ElseIf dx > dy Then
                        Return 1
                    End If
                End If
            End If

            Return 0
        End Function
    End Class
#End Region


End Class

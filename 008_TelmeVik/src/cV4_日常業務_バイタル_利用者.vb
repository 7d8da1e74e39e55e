' Shows one resident's vital-sign records as graphs and a value list, lets staff add, edit and
' delete records, then saves them and can print them. InvokeLoadData fills バイタル集計_リスト with the
' selected resident's rows in ascending 記録日時 order. Each column of the graph and the header rows
' is one list entry, starting at the page start index that mページボタン keeps. Edits and deletions stay
' in memory as flags on cバイタル_Data and in バイタル削除_リスト until InvokeSaveData writes them in one
' locked update. The shared reference ranges on cバイタル_Data are reset from the common defaults each
' time the resident panel is shown, and both the drawing and the out-of-range checks read them.
Option Strict Off
Option Explicit On

Public Class cV4_日常業務_バイタル_利用者
    Inherits c画面_基本_利用者リストあり
    ''' <summary>
    ''' One vital-sign record held in memory, plus change flags for saving and optional follow-up
    ''' entries (support log, notes, mail) that are written with it. Only the threshold fields are
    ''' Shared, so every record on screen is checked against the same range, which is the range most
    ''' recently set for the current resident.
    ''' </summary>
    Private Class cバイタル_Data
        ''' <summary>
        ''' IsUpdate is the flag InvokeSaveData and updateProc test to rewrite or delete a stored
        ''' row. It is turned on indirectly by IsAdd and IsDelete. Setting those two to False never
        ''' clears it, so the save path resets all three explicitly.
        ''' </summary>
        Property IsUpdate As Boolean
            Get
                Return mIsUpdate
            End Get
            Set(value As Boolean)
                mIsUpdate = value
            End Set
        End Property
        Private mIsUpdate As Boolean
        ''' <summary>
        ''' Marking a record deleted also marks it updated. The delete loop in updateProc depends on
        ''' this, because it removes a row only when IsUpdate is set on the matching entry in
        ''' バイタル削除_リスト.
        ''' </summary>
        Property IsDelete As Boolean
            Get
                Return mIsDelete
            End Get
            Set(value As Boolean)
                mIsDelete = value
                If value Then IsUpdate = True
            End Set
        End Property
        Private mIsDelete As Boolean
        ''' <summary>
        ''' Set for records created with the "new" button. Because IsUpdate becomes true as well, an
        ''' added record can appear in the update-key collection, but only keys that are not empty
        ''' are collected. New rows are then appended separately with a fresh GUID.
        ''' </summary>
        Property IsAdd As Boolean
            Get
                Return mIsAdd
            End Get
            Set(value As Boolean)
                mIsAdd = value
                If value Then IsUpdate = True
            End Set
        End Property
        Private mIsAdd As Boolean
        Public 設定画面ID As String
        Public 記録日時 As Date
        Public 脈拍, 呼吸, 血圧_高, 血圧_低, 体温, 酸素, 体重, コメント As String
        Public 更新キー As String
        Public Shared Is利用者個別指定あり As Boolean
        Public Shared 脈拍_基準_上限値, 脈拍_基準_下限値, 呼吸_基準_上限値, 呼吸_基準_下限値 As String
        Public Shared 血圧_基準_上限値, 血圧_基準_下限値, 体温_基準_上限値, 体温_基準_下限値 As String
        Public Shared 酸素_基準_上限値, 酸素_基準_下限値, 体重_基準_上限値, 体重_基準_下限値 As String
        Public Shared 血圧低_基準_上限値, 血圧低_基準_下限値 As String
        Public Is登録状況反映済み As Boolean
        Public Is支援経過にも登録, Is注意事項にも登録 As Boolean
        Public 支援経過など_分類, 支援経過など_報告者 As String
        Public 支援経過など_報告者_氏名 As String
        Public 支援経過など_報告連絡内容 As String
        Public Is連絡メールにも通知 As Boolean
        Public 連絡メール_グループ As String
        ''' <summary>
        ''' Default property that reports whether a reading is outside its reference range. An empty
        ''' item name checks every item in turn and returns True at the first one out of range.
        ''' Otherwise InStr picks each block whose keyword appears in the name, so "血圧_高" selects
        ''' the blood-pressure block. Empty readings are skipped. For example, 脈拍 "110" with a range
        ''' of "50" to "100" returns True. Non-numeric strings make CDbl throw.
        ''' </summary>
        Default Public ReadOnly Property Is注意(ByVal i項目名 As String) As Boolean
            Get
                Dim s値 As String = ""
                If i項目名 = "" OrElse InStr(i項目名, "脈拍") > 0 Then
                    s値 = 脈拍
                    If s値 <> "" Then
                        If (CDbl(脈拍_基準_下限値) <= CDbl(s値) AndAlso CDbl(s値) <= CDbl(脈拍_基準_上限値)) = False Then
                            Return True
                        End If
                    End If
                End If
                If i項目名 = "" OrElse InStr(i項目名, "呼吸") > 0 Then
                    s値 = 呼吸
                    If s値 <> "" Then
                        If (CDbl(呼吸_基準_下限値) <= CDbl(s値) AndAlso CDbl(s値) <= CDbl(呼吸_基準_上限値)) = False Then
                            Return True
                        End If
                    End If
                End If
                If i項目名 = "" OrElse InStr(i項目名, "体温") > 0 Then
                    s値 = 体温
                    If s値 <> "" Then
                        If (CDbl(体温_基準_下限値) <= CDbl(s値) AndAlso CDbl(s値) <= CDbl(体温_基準_上限値)) = False Then
                            Return True
                        End If
                    End If
                End If
                If i項目名 = "" OrElse InStr(i項目名, "酸素") > 0 Then
                    s値 = 酸素
                    If s値 <> "" Then
                        If (CDbl(酸素_基準_下限値) <= CDbl(s値) AndAlso CDbl(s値) <= CDbl(酸素_基準_上限値)) = False Then
                            Return True
                        End If
                    End If
                End If
                ' For blood pressure the lower bound is compared with the 血圧_低 reading and the
                ' upper bound with the 血圧_高 reading. The block runs only when 血圧_高 is not empty.
                If i項目名 = "" OrElse InStr(i項目名, "血圧") > 0 Then
                    s値 = 血圧_高
                    Dim s血圧_低 As String = 血圧_低
                    If s値 <> "" Then
                        If (CDbl(血圧_基準_下限値) <= CDbl(s血圧_低) AndAlso CDbl(s値) <= CDbl(血圧_基準_上限値)) = False Then
                            Return True
                        End If
                    End If
                End If
                If i項目名 = "" OrElse InStr(i項目名, "体重") > 0 Then
                    s値 = 体重
                    If s値 <> "" Then
                        If (CDbl(体重_基準_下限値) <= CDbl(s値) AndAlso CDbl(s値) <= CDbl(体重_基準_上限値)) = False Then
                            Return False
                        End If
                    End If
                End If
                Return False
            End Get
        End Property
        ''' <summary>
        ''' True only when fc.ToInt of 設定画面ID is above 1. Records created or edited on this screen
        ''' get "2", so they count here. Their header shows the per-record edit button rather than
        ''' the list-screen label.
        ''' </summary>
        Public ReadOnly Property Is個別設定画面用データ As Boolean
            Get
                Return (1 < fc.ToInt(設定画面ID, False))
            End Get
        End Property
        Public ReadOnly Property Is一覧設定画面用データ As Boolean
            Get
                Return Not Is個別設定画面用データ
            End Get
        End Property
        ''' <summary>
        ''' Gives the graph a numeric value for one item name, which must match exactly, including
        ''' "血圧_高" and "血圧_低". An empty reading becomes -1.0, which the graph treats as no point.
        ''' Because Option Strict is off, the string chosen by IIf is converted implicitly to
        ''' Double. An unmatched name returns 0.
        ''' </summary>
        Public ReadOnly Property 数値(i項目名 As String) As Double
            Get
                Dim s數值 As Double
                If "脈拍" = i項目名 Then
                    s數值 = IIf(脈拍 = "", "-1.0", 脈拍)
                ElseIf "呼吸" = i項目名 Then
                    s數值 = IIf(呼吸 = "", "-1.0", 呼吸)
                ElseIf "体温" = i項目名 Then
                    s數值 = IIf(体温 = "", "-1.0", 体温)
                ElseIf "酸素" = i項目名 Then
                    s數值 = IIf(酸素 = "", "-1.0", 酸素)
                ElseIf "血圧_高" = i項目名 Then
                    s數值 = IIf(血圧_高 = "", "-1.0", 血圧_高)
                ElseIf "血圧_低" = i項目名 Then
                    s數值 = IIf(血圧_低 = "", "-1.0", 血圧_低)
                ElseIf "体重" = i項目名 Then
                    ' A weight entered as just "." is rewritten in the field itself to "0.0" so
                    ' the conversion succeeds. The record therefore changes simply by being read.
                    If 体重 = "." Then
                        体重 = "0.0"
                    End If
                    s數值 = IIf(体重 = "", "-1.0", 体重)
                End If
                Return s數值
            End Get
        End Property
        ''' <summary>
        ''' Adds a loaded row to the list unless an entry with the same 設定画面ID and 記録日時 already
        ''' exists, in which case that entry is returned and the new values are ignored. Loading
        ''' therefore keeps one entry per time and screen ID, and list order follows the order the
        ''' rows arrive in.
        ''' </summary>
        Public Shared Function Add(ByVal i更新キー As String, ByVal i設定画面ID As String, ByVal i記録日時 As Date,
                                   ByVal i体重 As String, ByVal i脈拍 As String, ByVal i呼吸 As String,
                                   ByVal i血圧_高 As String, i血圧_低 As String, ByVal i体温 As String, ByVal i酸素 As String,
                                   ByVal iコメント As String,
                                   ByVal i報告者_コード As String, ByVal i報告者_氏名 As String, ByVal i連絡メールグループ名 As String,
                                   ByVal io集計リスト As List(Of cV4_日常業務_バイタル_利用者.cバイタル_Data)) As cV4_日常業務_バイタル_利用者.cバイタル_Data
            For Each it In io集計リスト
                With it
                    If .設定画面ID <> i設定画面ID Then
                        Continue For
                    End If
                    If .記録日時 <> i記録日時 Then
                        Continue For
                    End If
                    Return it
                End With
            Next
            ' New entries start with every change flag false, so rows read from the database are
            ' not rewritten at save time unless they are edited.
            Dim iit As New cV4_日常業務_バイタル_利用者.cバイタル_Data
            With iit
                .更新キー = i更新キー
                .設定画面ID = i設定画面ID
                .記録日時 = i記録日時
                .脈拍 = i脈拍
                .呼吸 = i呼吸
                .血圧_高 = i血圧_高
                .血圧_低 = i血圧_低
                .体温 = i体温
                .酸素 = i酸素
                .体重 = i体重
                .コメント = iコメント
                .支援経過など_報告者 = i報告者_コード
                .支援経過など_報告者_氏名 = i報告者_氏名
                .連絡メール_グループ = i連絡メールグループ名
            End With
            io集計リスト.Add(iit)
            Return iit
        End Function
    End Class
    ''' <summary>
    ''' Orders records by 記録日時, earliest first. Nothing entries sort before real records and two
    ''' Nothing entries compare equal.
    ''' </summary>
    Private Class cソート_バイタル集計_リスト
        Implements System.Collections.Generic.IComparer(Of cV4_日常業務_バイタル_利用者.cバイタル_Data)
        Public Function Compare(ByVal x As cV4_日常業務_バイタル_利用者.cバイタル_Data, ByVal y As cV4_日常業務_バイタル_利用者.cバイタル_Data) As Integer Implements System.Collections.Generic.IComparer(Of cV4_日常業務_バイタル_利用者.cバイタル_Data).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso Not (y Is Nothing) Then
                Return -1
            ElseIf Not (x Is Nothing) AndAlso y Is Nothing Then
                Return 1
            ElseIf x.記録日時 < y.記録日時 Then
                Return -1
            ElseIf x.記録日時 > y.記録日時 Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class
    '-------------------------------------------------------------------
    Public Const DB_TBL_NAME As String = "T_日常業務_バイタル"
    Dim mFindStr As String = "[FK_利用者] = '{0}'"
    Dim mKey1 As String = "", mKey2 As String = "", mKey3 As String = "", mKey4 As String = ""
    Dim mOrderStr As String = ""
    Dim mOld_FK_利用者 As String
    ''' <summary>
    ''' The next four lists hold one header control per graph column, indexed by column number. The
    ''' first element in each is the control placed in the designer, and the others are clones made
    ''' in initControls.
    ''' </summary>
    Dim m見出し記録日時_リスト As New List(Of Label)
    Dim m見出し一覧設定_リスト As New List(Of Label)
    Dim m見出し個別設定_リスト As New List(Of Button)
    Dim m見出し注意_リスト As New List(Of Label)
    Dim mバイタル項目CheckBox_リスト As New List(Of CheckBox)
    Dim mバイタル項目色_リスト As New List(Of Panel)
    ''' <summary>
    ''' When true, the next program start removes and re-adds the checkbox handlers. It is set by
    ''' initControls and by カテゴリ別共通リスト_Click and cleared once the refresh has run.
    ''' </summary>
    Dim mIsリフレッシュ_chkバイタル項目 As Boolean
    Private mData As cデータ_バイタル
    Private mスケジュール情報 As cデータ_利用者_スケジュール情報
    Private WithEvents クライアントForm As fV4_日常生活_バイタル_利用者
    Public Overrides ReadOnly Property 画面_背景Picture As PictureBox
        Get
            Return クライアントForm.PictureBox1
        End Get
    End Property

    ''' <summary>
    ''' Records of the current resident, kept in ascending 記録日時 order by loading and by the
    ''' insertion loops in the dialog handlers. The graph column j shows entry ページ先頭_Index + j.
    ''' </summary>
    Private バイタル集計_リスト As New System.Collections.Generic.List(Of cバイタル_Data)
    ''' <summary>
    ''' Saved records removed on the edit dialog. They are taken out of バイタル集計_リスト at once but are
    ''' only deleted from the table, and reported, when InvokeSaveData succeeds. The list is then
    ''' replaced with an empty one.
    ''' </summary>
    Private バイタル削除_リスト As New System.Collections.Generic.List(Of cバイタル_Data)
    Private mバイタル_データIdx As Integer = 0
    Private mページボタン As cV4_ページボタン
    ''' <summary>
    ''' Built by InvokeSaveData from the keys of changed records and read by updateProc to select
    ''' the rows to rewrite, so the two must run in that order.
    ''' </summary>
    Private mUpdSql As cSqlString
    Private mIs画面切替え直前 As Boolean = False

    '----------------------------------------------
    Public Sub New()
        クライアントForm = New fV4_日常生活_バイタル_利用者

        初期処理前_コントロール非表示()

        ' The schedule helper is built with a fixed date range. Its lookups are used to check that
        ' a resident is in residence in the current month.
        mスケジュール情報 = New cデータ_利用者_スケジュール情報(#4/1/2012#, "2020/12/31", 0, False)
        initControls()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        c統計情報.Clear数値項目_デザイン値(クライアントForm)

        ' The data object is created last, after the form controls exist and are registered,
        ' because it is built from MyBase.CreateControlList().
        mData = New cデータ_バイタル(MyBase.CreateControlList(), DB_TBL_NAME)
    End Sub
    ''' <summary>
    ''' Clones the designer header controls so there is one per graph column, creates the paging
    ''' buttons, and collects the colour panels and checkboxes into lists. It must run before
    ''' AddHandler_Sub, which attaches events to these controls.
    ''' </summary>
    Private Sub initControls()
        initCombo()

        With クライアントForm
            ' Column pitch taken from the graph, so each cloned header sits over its column. With
            ' a pitch of 120 and 7 columns, the clones go at Left+120 through Left+720.
            Dim iコントロール間隔 As Integer = .Myバイタル_折れ線グラフ1._My列幅

            Dim iCtl As Control
            iCtl = .lbl見出し_記録日時_1
            iCtl.Visible = False
            m見出し記録日時_リスト.Add(iCtl)
            ' Clones start at 1 because index 0 is the designer label itself. This gives exactly
            ' _My列数 headers, which show画面表示 indexes by column.
            For i As Integer = 1 To .Myバイタル_折れ線グラフ1._My列数 - 1
                Dim ii_Ctl As New Label
                With ii_Ctl
                    iCtl.Parent.Controls.Add(ii_Ctl)
                    .BackColor = iCtl.BackColor
                    .AutoSize = True
                    .Left = iCtl.Left + i * iコントロール間隔
                    .Top = iCtl.Top
                    .Text = iCtl.Text
                    .Visible = False
                    .BringToFront()
                End With

                m見出し記録日時_リスト.Add(ii_Ctl)
            Next

            iCtl = .lbl見出し_一覧設定
            iCtl.Visible = False
            m見出し一覧設定_リスト.Add(iCtl)
            For i As Integer = 1 To .Myバイタル_折れ線グラフ1._My列数 - 1
                Dim ii_Ctl As New Label
                With ii_Ctl
                    iCtl.Parent.Controls.Add(ii_Ctl)
                    .BackColor = iCtl.BackColor
                    .AutoSize = True
                    .Left = iCtl.Left + i * iコントロール間隔
                    .Top = iCtl.Top
                    .Text = iCtl.Text
                    .Visible = False
                    .BringToFront()
                End With

                m見出し一覧設定_リスト.Add(ii_Ctl)
            Next

            iCtl = .btn見出し_個別設定
            iCtl.Visible = False
            ' The designer edit button is moved left by one pitch before cloning, and the clones
            ' are then spaced from that new position.
            iCtl.Left = iCtl.Left - iコントロール間隔
            m見出し個別設定_リスト.Add(iCtl)
            For i As Integer = 1 To .Myバイタル_折れ線グラフ1._My列数 - 1
                Dim ii_Btn As New Button
                With ii_Btn
                    iCtl.Parent.Controls.Add(ii_Btn)
                    .FlatStyle = FlatStyle.Standard
                    .UseVisualStyleBackColor = True
                    .Left = iCtl.Left + i * iコントロール間隔
                    .Top = iCtl.Top
                    .Width = iCtl.Width
                    .Height = iCtl.Height
                    .Text = iCtl.Text
                    .Visible = False
                    .BringToFront()
                End With
                m見出し個別設定_リスト.Add(ii_Btn)
            Next
            ' Every column's button, including the designer one, shares one Click handler. That
            ' handler finds its column by locating the sender in this list.
            For i As Integer = 0 To m見出し個別設定_リスト.Count - 1
                AddHandler m見出し個別設定_リスト(i).Click, AddressOf クライアントForm_btn見出し_個別設定Click
            Next

            'ページめくりボタン作成
            Dim ilbl間隔, iボタン幅, iボタン高さ, iボタン間隔 As Integer
            ' Pixel layout of the six paging buttons. Each group of three steps by width plus 3,
            ' so the left group sits at 152, 175 and 198 and the right group at 901, 924 and 947,
            ' all at top 175 with size 20 by 16.
            iボタン幅 = 20 : iボタン高さ = 16 : iボタン間隔 = 175
            ilbl間隔 = 152
            Dim il右向ThisPage_左 As Integer
            il右向ThisPage_左 = 901
            mページボタン = New cV4_ページボタン(クライアントForm, _
                                                 ilbl間隔, iボタン間隔, iボタン幅, iボタン高さ, _
                                                 ilbl間隔 + iボタン幅 + 3, iボタン間隔, iボタン幅, iボタン高さ, _
                                                 ilbl間隔 + (iボタン幅 + 3) * 2, iボタン間隔, iボタン幅, iボタン高さ, _
                                                 il右向ThisPage_左, iボタン間隔, iボタン幅, iボタン高さ, _
                                                 il右向ThisPage_左 + iボタン幅 + 3, iボタン間隔, iボタン幅, iボタン高さ, _
                                                 il右向ThisPage_左 + (iボタン幅 + 3) * 2, iボタン間隔, iボタン幅, iボタン高さ, _
                                                 .Myバイタル_折れ線グラフ1._My列数, 0, _
                                 AddressOf クライアントForm_btnページClick)

            iCtl = .lbl注意_1
            iCtl.Visible = False
            m見出し注意_リスト.Add(iCtl)
            For i As Integer = 1 To .Myバイタル_折れ線グラフ1._My列数 - 1
                Dim ii_Ctl As New Label
                With ii_Ctl
                    iCtl.Parent.Controls.Add(ii_Ctl)
                    .BackColor = iCtl.BackColor
                    .ForeColor = iCtl.ForeColor
                    .AutoSize = True
                    .Left = iCtl.Left + i * iコントロール間隔
                    .Top = iCtl.Top
                    .Text = iCtl.Text
                    .Visible = False
                    .BringToFront()
                End With

                m見出し注意_リスト.Add(ii_Ctl)
            Next

            ' Panel order is 脈拍, 呼吸, 体温, 酸素, 血圧, 体重. This matches the inner keys "0" to "5" of the
            ' list entries, which the list painter uses as an index into this list for each row's
            ' colour.
            Dim ipaネルSs() As Panel = {.pnl色_明細_脈拍, .pnl色_明細_呼吸, _
                .pnl色_明細_体温, .pnl色_明細_酸素, .pnl色_明細_血圧, .pnl色_明細_体重}
            For Each ii_Ctl In ipaネルSs
                mバイタル項目色_リスト.Add(ii_Ctl)
            Next
            Dim iCheckBoxes() As CheckBox = {.chk脈拍, .chk呼吸, .chk血圧, .chk体温, .chk酸素, .chk体重}
            For Each iBox In iCheckBoxes
                mバイタル項目CheckBox_リスト.Add(iBox)
            Next
            .lbl利用者共通の正常値範囲.Top = .lbl利用者共通の正常値範囲.Top - 1
            .lbl利用者共通の正常値範囲.Text = "利用者共通の正常値範囲　脈拍： " & mCashManager.m初期値情報.バイタル_初期値_脈拍_適正下限値 & " ～ " & mCashManager.m初期値情報.バイタル_初期値_脈拍_適正上限値 & _
                                                "　呼吸： " & mCashManager.m初期値情報.バイタル_初期値_呼吸_適正下限値 & " ～ " & mCashManager.m初期値情報.バイタル_初期値_呼吸_適正上限値 & _
                                                "　体温： " & mCashManager.m初期値情報.バイタル_初期値_体温_適正下限値 & " ～ " & mCashManager.m初期値情報.バイタル_初期値_体温_適正上限値 & _
                                                "　酸素飽和度： " & mCashManager.m初期値情報.バイタル_初期値_酸素_適正下限値 & " ～ " & mCashManager.m初期値情報.バイタル_初期値_酸素_適正上限値 & _
                                                "　血圧 高： " & mCashManager.m初期値情報.バイタル_初期値_血圧_適正上限値 & " ～ " & mCashManager.m初期値情報.バイタル_初期値_血圧_適正下限値 & _
                                                "　血圧 低： " & mCashManager.m初期値情報.バイタル_初期値_血圧低_適正上限値 & " ～ " & mCashManager.m初期値情報.バイタル_初期値_血圧低_適正下限値 & "　体重： (範囲指定なし)"
            ' The current-time label is filled once here and is not refreshed later.
            .lbl現在_記録日時.Text = fc.d日付関係.和暦YY年MM月DD日空白HH_colon_MM(fc.d日付関係.当日())
        End With
        mIsリフレッシュ_chkバイタル項目 = True
    End Sub
    ''' <summary>
    ''' Entry point each time the screen is shown. Data is reloaded only when the selected resident
    ''' differs from the last one loaded. Headers, the print button and the enabled state of the
    ''' buttons are then set, and the graph is redrawn by calling the checkbox handler directly.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            If mOld_FK_利用者 <> mFirstCare_共通情報.Selected利用者Key Then
                mOld_FK_利用者 = mFirstCare_共通情報.Selected利用者Key

                ' If the resident is not in residence in the current month, the remembered key is
                ' cleared so that the next start reloads again instead of treating the data as
                ' current.
                If mスケジュール情報.Find入居中の利用者_対象年月分(mOld_FK_利用者, fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()), False) Is Nothing Then
                    mOld_FK_利用者 = ""
                End If

                Using New cWaitカーソル(クライアントForm, True)
                    InvokeLoadData("", mFirstCare_共通情報.Selected利用者Key, "", "", "", "")
                    InvokeData2Screen()

                    ' Removing and re-adding the handlers leaves each checkbox with exactly one
                    ' subscription, and this is done only on the first load or after the resident
                    ' list was clicked.
                    If mIsリフレッシュ_chkバイタル項目 Then
                        checkBoxバイタル項目_有効無効化()
                        mIsリフレッシュ_chkバイタル項目 = False
                    End If
                End Using
            End If
            bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

            ' Collects every header control into one array for the base class. The upper bound is
            ' the summed count minus one, so there is one slot per control. The print button is
            ' added as one more element only when the debug print flag is off.
            Dim iControls(-1 + m見出し記録日時_リスト.Count + m見出し一覧設定_リスト.Count + m見出し個別設定_リスト.Count + m見出し注意_リスト.Count) As Control
            Dim i As Integer
            For n As Integer = 0 To m見出し記録日時_リスト.Count - 1
                iControls(i) = m見出し記録日時_リスト(n) : i += 1
            Next
            For n As Integer = 0 To m見出し一覧設定_リスト.Count - 1
                iControls(i) = m見出し一覧設定_リスト(n) : i += 1
            Next
            For n As Integer = 0 To m見出し個別設定_リスト.Count - 1
                iControls(i) = m見出し個別設定_リスト(n) : i += 1
            Next
            For n As Integer = 0 To m見出し注意_リスト.Count - 1
                iControls(i) = m見出し注意_リスト(n) : i += 1
            Next
            If PropIni.IsDebug_バイタル印刷ボタン表示 = False Then
                ReDim Preserve iControls(UBound(iControls) + 1)
                iControls(UBound(iControls)) = .btn印刷
                .btn印刷.Visible = False
            Else
                .btn印刷.Visible = True
            End If
            初期処理前_コントロール全表示(iControls)
            MyBase.初期状態_コントロール全有効化(mFirstCare_共通情報.Selected利用者Key <> "", _
                            New Control() {.btn一覧設定, .btn利用者別設定})

            Notifyカテゴリ別共通リスト_Refresh()

            クライアントForm_chkバイタル項目Click(Nothing, Nothing)

            ' Focus goes to the "new" button so Enter starts a new entry right away.
            .btn新規.Focus()
        End With
    End Sub
    Private Sub initCombo()
    End Sub
    ''' <summary>
    ''' Resets the shared reference ranges to the common defaults and marks them as not
    ''' resident-specific. It then copies them into the graph as numbers and rebuilds the six list
    ''' rows. Weight gets a fixed range of 0 to 999. CDbl fails if a default is not numeric.
    ''' </summary>
    Private Sub init利用者別バイタル_基礎データ()
        With クライアントForm
            cバイタル_Data.Is利用者個別指定あり = False
            cバイタル_Data.脈拍_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_脈拍_適正上限値
            cバイタル_Data.脈拍_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_脈拍_適正下限値

            cバイタル_Data.呼吸_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_呼吸_適正上限値
            cバイタル_Data.呼吸_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_呼吸_適正下限値

            cバイタル_Data.血圧_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_血圧_適正上限値
            cバイタル_Data.血圧_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_血圧_適正下限値

            cバイタル_Data.体温_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_体温_適正上限値
            cバイタル_Data.体温_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_体温_適正下限値

            cバイタル_Data.酸素_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_酸素_適正上限値
            cバイタル_Data.酸素_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_酸素_適正下限値

            cバイタル_Data.血圧低_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_血圧低_適正上限値
            cバイタル_Data.血圧低_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_血圧低_適正下限値

            cバイタル_Data.体重_基準_上限値 = "999"
            cバイタル_Data.体重_基準_下限値 = "0"

            .Myバイタル_折れ線グラフ1._My脈拍_基準_上限数値 = CDbl(cバイタル_Data.脈拍_基準_上限値)
            .Myバイタル_折れ線グラフ1._My脈拍_基準_下限数値 = CDbl(cバイタル_Data.脈拍_基準_下限値)
            .Myバイタル_折れ線グラフ1._My呼吸_基準_上限数値 = CDbl(cバイタル_Data.呼吸_基準_上限値)
            .Myバイタル_折れ線グラフ1._My呼吸_基準_下限数値 = CDbl(cバイタル_Data.呼吸_基準_下限値)
            .Myバイタル_折れ線グラフ1._My血圧_基準_上限数値 = CDbl(cバイタル_Data.血圧_基準_上限値)
            .Myバイタル_折れ線グラフ1._My血圧_基準_下限数値 = CDbl(cバイタル_Data.血圧_基準_下限値)
            .Myバイタル_折れ線グラフ1._My体温_基準_上限数値 = CDbl(cバイタル_Data.体温_基準_上限値)
            .Myバイタル_折れ線グラフ1._My体温_基準_下限数値 = CDbl(cバイタル_Data.体温_基準_下限値)
            .Myバイタル_折れ線グラフ1._My酸素_基準_上限数値 = CDbl(cバイタル_Data.酸素_基準_上限値)
            .Myバイタル_折れ線グラフ1._My酸素_基準_下限数値 = CDbl(cバイタル_Data.酸素_基準_下限値)
            .Myバイタル_折れ線グラフ1._My体重_基準_上限数値 = CDbl(cバイタル_Data.体重_基準_上限値)
            .Myバイタル_折れ線グラフ1._My体重_基準_下限数値 = CDbl(cバイタル_Data.体重_基準_下限値)

            ' Row inner keys "0" to "5" must stay in step with mバイタル項目色_リスト and with the threshold
            ' pairs read in the list painter.
            .My一覧SelectList1.MyGradSelectList1.ListClear()
            .My一覧SelectList1.MyGradSelectList1.ListAdd(New cComboData("脈拍", "0"))
            .My一覧SelectList1.MyGradSelectList1.ListAdd(New cComboData("呼吸", "1"))
            .My一覧SelectList1.MyGradSelectList1.ListAdd(New cComboData("体温", "2"))
            .My一覧SelectList1.MyGradSelectList1.ListAdd(New cComboData("酸素飽和度", "3"))
            .My一覧SelectList1.MyGradSelectList1.ListAdd(New cComboData("血圧：高/低", "4"))
            .My一覧SelectList1.MyGradSelectList1.ListAdd(New cComboData("体重", "5"))
        End With
    End Sub
    '-------------------------------------------------------------------
    Private Sub checkBoxバイタル項目_有効無効化()
        ' Removing before adding means a handler that is already attached is not attached a second
        ' time. Otherwise a single check change would redraw twice.
        With クライアントForm
            removeHandler_chkバイタル項目()
            addHandler_chkバイタル項目()
        End With
    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Bound to VisibleChanged, so the shared resident list is shown or hidden along with this
    ''' form. It does nothing after the form reference was cleared.
    ''' </summary>
    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            AddHandler .My一覧SelectList1._MyPainting, AddressOf クライアントForm_My一覧リスト_MyPainting
            addHandler_chkバイタル項目()
            AddHandler .btn新規.Click, AddressOf クライアントForm_btn新規Click
            AddHandler .btn一覧設定._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking
            AddHandler .btn利用者別設定._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking
            AddHandler .btn一覧設定._MyClick, AddressOf クライアントForm_一覧表示ボタンClick
            AddHandler .btn利用者別設定._MyClick, AddressOf クライアントForm_一覧表示ボタンClick
        End With
    End Sub
    ''' <summary>
    ''' Clicking the button that is already selected is cancelled. Otherwise the leaving flag is
    ''' raised before the shared list decides, and it is lowered again if that check cancels, so the
    ''' flag stays true only when the screen really changes.
    ''' </summary>
    Private Sub クライアントForm_一覧表示ボタンClicking(sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 = True Then
            isCancel = True
        Else
            Is他の画面へ移ろうとしているとき = True
            カテゴリ別共通リスト_Clicking(isCancel)
            If isCancel Then Is他の画面へ移ろうとしているとき = False
        End If
    End Sub
    ''' <summary>
    ''' Dispatches to the current major and minor page with the first argument 0. This runs only
    ''' after the Clicking check above did not cancel.
    ''' </summary>
    Private Sub クライアントForm_一覧表示ボタンClick(sender As Object, e As EventArgs)
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, 0, False)
    End Sub
    Private Sub addHandler_chkバイタル項目()
        With クライアントForm
            AddHandler .chk脈拍.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            AddHandler .chk呼吸.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            AddHandler .chk体温.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            AddHandler .chk酸素.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            AddHandler .chk血圧.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            AddHandler .chk体重.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
        End With
    End Sub
    Private Sub removeHandler_chkバイタル項目()
        With クライアントForm
            RemoveHandler .chk脈拍.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            RemoveHandler .chk呼吸.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            RemoveHandler .chk体温.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            RemoveHandler .chk酸素.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            RemoveHandler .chk血圧.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
            RemoveHandler .chk体重.CheckedChanged, AddressOf クライアントForm_chkバイタル項目Click
        End With
    End Sub
    ''' <summary>
    ''' Checkbox changes and page turns both just redraw from the in-memory list. No data is
    ''' reloaded.
    ''' </summary>
    Private Sub クライアントForm_chkバイタル項目Click(sender As Object, e As EventArgs)
        show画面表示()
    End Sub
    Private Sub クライアントForm_btnページClick()
        show画面表示()
    End Sub
    '登録処理--------------------------------------------------
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        ' The mail group list is refreshed before saving so the follow-up notifications in
        ' updateProc use current groups.
        dバイタル_利用者.連絡メール_グループ_リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, "")
        Dim ii新規追加あり As Boolean = False
        mUpdSql = New cSqlString
        Dim ii_Data As cバイタル_Data
        For Each ii_Data In バイタル集計_リスト
            With ii_Data
                If .IsUpdate Then
                    If .更新キー <> "" Then
                        mUpdSql.Add(.更新キー, "'", ",", "")
                    End If
                End If
                If .IsAdd Then ii新規追加あり = True
            End With
        Next
        Dim iitData As cバイタル_Data
        ' When nothing was added, deleted or changed, the method reports success without touching
        ' the database and clears the screen's dirty flag.
        If ii新規追加あり = False AndAlso バイタル削除_リスト.Count = 0 AndAlso mUpdSql.List.Length = 0 Then
            IsUpdate = False
            Return True
        Else
            ' updateProc runs under a database lock. Only when it returns True are the per-record
            ' flags cleared and the deletion list emptied. On failure everything stays marked, so
            ' saving again retries the same work.
            Dim ii_isOk As Boolean = fc.AdoObj_Upd.LockありのDB更新(New cAdo.updateProc(AddressOf updateProc))
            If ii_isOk Then
                For Each iitData In バイタル集計_リスト
                    With iitData
                        .IsUpdate = False
                        .IsAdd = False
                        .IsDelete = False
                        .Is支援経過にも登録 = False
                        .Is注意事項にも登録 = False
                        .Is連絡メールにも通知 = False
                    End With
                Next
                バイタル削除_リスト = New List(Of cバイタル_Data)
            End If
            Return ii_isOk
        End If
    End Function
    ''' <summary>
    ''' Performs the save in three passes over one connection: it rewrites changed rows, deletes
    ''' removed rows, and appends new rows. It then writes support-log, notes or mail follow-ups for
    ''' each affected record. Returning False from the follow-up step ends the whole procedure with
    ''' failure.
    ''' </summary>
    Private Function updateProc(ByVal adoObj As cAdo) As Boolean
        ' Only rows whose 更新キー is in mUpdSql are visited. Each row is matched to its in-memory
        ' record by key, and the inner loop stops at the first match.
        For Each ii In New SelectUpdate(DB_TBL_NAME, mUpdSql.Text("[更新キー]", False, False), adoObj)
            For Each it As cバイタル_Data In バイタル集計_リスト
                With it
                    If .IsUpdate Then
                        If .更新キー = ii.GetString("更新キー") Then
                            '=================================================================
                            ii.SetString("設定画面ID", .設定画面ID)
                            ii.SetDate("記録日時", .記録日時)
                            ii.SetString("脈拍", .脈拍)
                            ii.SetString("呼吸", .呼吸)
                            ii.SetString("体温", .体温)
                            ii.SetString("酸素", .酸素)
                            ii.SetString("血圧_高", .血圧_高)
                            ii.SetString("血圧_低", .血圧_低)
                            ii.SetString("コメント", .コメント)
                            ' Weight is normalised through Val before storing, for example "52.3"
                            ' gives "052.3", and "" or "." give "000.0". An empty weight is
                            ' therefore saved as zero.
                            Dim ii体重 = Format(Val(.体重), "000.0")
                            ii.SetString("体重", ii体重)
                            ii.SetString("職員コード", .支援経過など_報告者)
                            ii.SetString("職員名", .支援経過など_報告者_氏名)
                            ii.SetString("連絡メール_グループ名", .連絡メール_グループ)

                            '=================================================================
                            ii.Update()
                            Exit For
                        End If
                    End If
                End With
            Next
        Next

        '----------------------------------------------------------
        Dim is削除キー As New cSqlString
        For Each i As cバイタル_Data In バイタル削除_リスト
            is削除キー.Add(i.更新キー, "'", ",", "")
        Next
        If 0 < is削除キー.List.Length Then
            For Each ii In New SelectUpdate(DB_TBL_NAME, is削除キー.Text("[更新キー]", False, False), adoObj)
                For Each it As cバイタル_Data In バイタル削除_リスト
                    With it
                        ' The IsUpdate test holds for every entry here, because the IsDelete
                        ' setter also sets IsUpdate.
                        If .IsUpdate Then
                            If .更新キー = ii.GetString("更新キー") Then
                                '=================================================================
                                ii.Delete()
                                '=================================================================
                                ii.Update()
                                Exit For
                            End If
                        End If
                    End With
                Next
            Next
        End If

        ' The resident key for new rows comes from the last loaded resident. It falls back to the
        ' current selection when that key was cleared because the resident was not in residence.
        Dim i_FK_利用者 As String = mOld_FK_利用者
        If "" = i_FK_利用者 Then
            i_FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        End If

        ' Opens an updatable recordset through the 更新キー search helper with an empty key, used only
        ' for appending. Each added record gets a new GUID key that is written back to the
        ' in-memory record, so a later save updates that row.
        adoObj.GetRs_Update(DB_TBL_NAME, mV4_Ado.SQL_検索_更新キー("", False))
        For Each it As cバイタル_Data In バイタル集計_リスト
            With it
                If .IsAdd Then
                    adoObj.Append()
                    .更新キー = System.Guid.NewGuid.ToString
                    adoObj.SetString("更新キー", .更新キー)
                    Dim ii利用者 = mCashManager.Get利用者情報(i_FK_利用者)
                    adoObj.SetString("FK_利用者", ii利用者.PK_Key)
                    adoObj.SetString("氏名", ii利用者.simei)
                    adoObj.SetString("設定画面ID", .設定画面ID)
                    adoObj.SetDate("記録日時", .記録日時)
                    adoObj.SetString("脈拍", .脈拍)
                    adoObj.SetString("呼吸", .呼吸)
                    adoObj.SetString("体温", .体温)
                    adoObj.SetString("酸素", .酸素)
                    adoObj.SetString("血圧_高", .血圧_高)
                    adoObj.SetString("血圧_低", .血圧_低)
                    adoObj.SetString("コメント", .コメント)
                    Dim ii体重 = Format(Val(.体重), "000.0")
                    adoObj.SetString("体重", ii体重)
                    adoObj.SetString("職員コード", .支援経過など_報告者)
                    adoObj.SetString("職員名", .支援経過など_報告者_氏名)
                    adoObj.SetString("連絡メール_グループ名", .連絡メール_グループ)

                    adoObj.Update()
                End If
            End With
        Next

        ' Follow-ups are considered for both the kept and the deleted records. Records with no
        ' add, update or delete are skipped, and so are records that asked for none of the support
        ' log, notes or mail.
        Dim i_Datas As New List(Of cバイタル_Data)(バイタル集計_リスト)
        For Each i In バイタル削除_リスト
            i_Datas.Add(i)
        Next
        For Each it In i_Datas
            With it
                If .IsAdd OrElse .IsUpdate Then
                ElseIf Not .IsDelete Then
                    Continue For
                End If
                If .Is支援経過にも登録 OrElse .Is注意事項にも登録 Then
                ElseIf Not .Is連絡メールにも通知 Then
                    Continue For
                End If
                '--------------------------------------------------------------------
                dバイタル_利用者.Is支援経過にも登録 = .Is支援経過にも登録
                dバイタル_利用者.Is注意事項にも登録 = .Is注意事項にも登録
                dバイタル_利用者.FK_利用者 = i_FK_利用者
                Dim ii_経過_append As String = ""
                Dim iiDate = .記録日時
                ' A new record is logged at its own measurement time. An edit or deletion is
                ' logged at today's time, with a header line naming the action and the original
                ' 記録日時 placed before the report text.
                If .IsAdd = False Then
                    iiDate = fc.d日付関係.当日()
                    If .IsDelete Then
                        ii_経過_append = "【利用者別設定画面での削除】記録日時：" & fc.d日付関係.和暦YMDHM(.記録日時) & vbNewLine
                    Else
                        ii_経過_append = "【利用者別設定画面での変更】記録日時：" & fc.d日付関係.和暦YMDHM(.記録日時) & vbNewLine
                    End If
                End If
                ' The date and the minute-level time are rebuilt through formatted strings so the
                ' stored values lose any finer precision.
                dバイタル_利用者.支援経過など_Date登録日 = CDate(fc.d日付関係.西暦YMD(iiDate))
                dバイタル_利用者.支援経過など_Time登録日 = CDate(fc.d日付関係.西暦YMDHM(iiDate))
                dバイタル_利用者.支援経過など_分類 = .支援経過など_分類
                dバイタル_利用者.支援経過など_報告者 = .支援経過など_報告者
                ' The report text, including the header line, is passed through EncodeChar, and
                ' the same encoded text is reused as the mail comment.
                dバイタル_利用者.支援経過など_報告連絡内容 = fc.s文字関係.EncodeChar(ii_経過_append & .支援経過など_報告連絡内容, True)
                '連絡メール関連
                dバイタル_利用者.Is連絡メールにも通知 = .Is連絡メールにも通知
                dバイタル_利用者.選択済み_連絡メール_グループ名 = .連絡メール_グループ
                dバイタル_利用者.連絡メール用_コメント = dバイタル_利用者.支援経過など_報告連絡内容

                If dバイタル_利用者.DBバイタルから経過記録や注意事項への保存Proc(adoObj) = False Then
                    Return False
                End If
            End With
        Next
        Return True
    End Function
    ''' <summary>
    ''' Reloads the selected resident's records into a fresh list. The optional parameters are not
    ''' read. The list is rebuilt from scratch, so any unsaved edits on screen are discarded.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "",
                              Optional ByVal key1 As String = "", Optional ByVal key2 As String = "",
                              Optional ByVal key3 As String = "", Optional ByVal key4 As String = "",
                              Optional ByVal orderStr As String = "")
        Dim adoObj As cAdo = fc.AdoObj_Upd
        Dim iWhereStrs As String = ""
        Dim iOrderBy As String = ""
        Dim iSql As New cSqlString

        With クライアントForm
            Dim i_FK_利用者 As String = mFirstCare_共通情報.Selected利用者Key
            バイタル集計_リスト = New System.Collections.Generic.List(Of cバイタル_Data)
            mData.更新キー = ""

            '==================================================
            Dim iRecDatetimeSql As New cSqlString
            ' The first query lists the distinct record times of this resident (quotes in the key
            ' are doubled). The second fetches full rows only for those times, ordered by 記録日時,
            ' which gives the ascending order the screen relies on.
            For Each itAdo In New SelectSQL(DB_TBL_NAME, "[記録日時], [設定画面ID]", String.Format("[FK_利用者] = '{0}'", Replace(i_FK_利用者, "'", "''")), "Group By [記録日時], [設定画面ID] Order By [記録日時] Desc", Nothing)
                iRecDatetimeSql.Add(itAdo.GetString("記録日時"), "'", ",", "")
            Next
            If 0 < iRecDatetimeSql.List.Length Then
                For Each it As cAdo In New SelectAll(DB_TBL_NAME, _
                                                     mV4_Ado.SQL_検索_FK_利用者(i_FK_利用者, False) & iRecDatetimeSql.Text("記録日時", True, False), _
                                                     "[記録日時]", adoObj)
                    cバイタル_Data.Add(it.GetString("更新キー"), it.GetString("設定画面ID"), _
                                        it.GetDate("記録日時"), _
                                        it.GetString("体重"), _
                                        it.GetString("脈拍"), _
                                        it.GetString("呼吸"), it.GetString("血圧_高"), it.GetString("血圧_低"), _
                                        it.GetString("体温"), it.GetString("酸素"), _
                                        it.GetString("コメント"), _
                                        it.GetString("職員コード"), it.GetString("職員名"), _
                                        it.GetString("連絡メール_グループ名"), _
                                        バイタル集計_リスト)
                Next
            End If

            ' mData.更新キー is a non-empty placeholder whenever at least one record was loaded and
            ' empty otherwise. It is cleared at the start of each load.
            If 0 < バイタル集計_リスト.Count Then
                mData.更新キー = "dummy"
            End If
            renew画面表示()
        End With
    End Sub
    '-------------------------------------------------------
    Public Overrides Sub InvokeData2Screen()
        With クライアントForm
            Dim ii_年月 As Integer = -1
        End With
    End Sub
    ''' <summary>
    ''' Showing the panel also resets the shared reference ranges, so they always match the resident
    ''' just shown.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim i利用者 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With クライアントForm
            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, i利用者, Nothing)
            init利用者別バイタル_基礎データ()
        End With
    End Sub
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' In residence mode, picking a resident who is not in residence this month is refused with a
    ''' message and the pending key is cleared. The base class is asked only if this check passes.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        If "" <> m利用者リスト.クリックされようとしているFK_利用者 Then
            If fc.Is居住モード = True Then
                Dim ic利用者 As cCashRiyosya = mCashManager.Get利用者情報(m利用者リスト.クリックされようとしているFK_利用者)
                If mスケジュール情報.Find入居中の利用者_対象年月分(ic利用者.PK_Key, fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()), False) Is Nothing Then
                    MsgBox("入居されていないか、不在の入居者は選択できません")
                    m利用者リスト.クリックされようとしているFK_利用者 = ""
                    isCancel = True : Return
                End If
            End If
        End If

        ' The flag is true only while the base class decides whether the screen may change.
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    ''' <summary>
    ''' An empty key is ignored. Otherwise the start routine is forced to re-attach the checkbox
    ''' handlers for the newly chosen resident.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        With クライアントForm
            If PK_Riyosya = "" Then : Return : End If
            mIsリフレッシュ_chkバイタル項目 = True
            クライアントForm_Myプログラム開始()
            mIsリフレッシュ_chkバイタル項目 = False
        End With
    End Sub
    ''' <summary>
    ''' Loads the shared dialog state with the current ranges, the resident's name, sex and age, and
    ''' a time of now at minute precision, and clears the readings. The dialog instance created by
    ''' the caller reads from this state.
    ''' </summary>
    Private Sub setダイアログ初期値()
        dバイタル_利用者.利用者_スケジュール = mスケジュール情報
        dバイタル_利用者.脈拍_基準_上限値 = cバイタル_Data.脈拍_基準_上限値
        dバイタル_利用者.脈拍_基準_下限値 = cバイタル_Data.脈拍_基準_下限値
        dバイタル_利用者.呼吸_基準_上限値 = cバイタル_Data.呼吸_基準_上限値
        dバイタル_利用者.呼吸_基準_下限値 = cバイタル_Data.呼吸_基準_下限値
        dバイタル_利用者.血圧_基準_上限値 = cバイタル_Data.血圧_基準_上限値
        dバイタル_利用者.血圧_基準_下限値 = cバイタル_Data.血圧_基準_下限値
        dバイタル_利用者.体温_基準_上限値 = cバイタル_Data.体温_基準_上限値
        dバイタル_利用者.体温_基準_下限値 = cバイタル_Data.体温_基準_下限値
        dバイタル_利用者.酸素_基準_上限値 = cバイタル_Data.酸素_基準_上限値
        dバイタル_利用者.酸素_基準_下限値 = cバイタル_Data.酸素_基準_下限値

        dバイタル_利用者.記録日時リスト = New List(Of Date)
        dバイタル_利用者.記録日時 = CDate(fc.d日付関係.西暦YMDHM(fc.d日付関係.当日()))
        Dim ic利用者 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        dバイタル_利用者.利用者名 = ic利用者.simei
        dバイタル_利用者.性別と年齢 = ic利用者.seibetu & " " & fc.d日付関係.年齢(ic利用者.birth, Nothing) & "歳"
        dバイタル_利用者.脈拍 = ""
        dバイタル_利用者.呼吸 = ""
        dバイタル_利用者.体温 = ""
        dバイタル_利用者.酸素 = ""
        dバイタル_利用者.血圧_高 = ""
        dバイタル_利用者.血圧_低 = ""
        dバイタル_利用者.体重 = ""
        dバイタル_利用者.コメント = ""
        dバイタル_利用者.Is新規 = False : dバイタル_利用者.Is削除 = False
    End Sub
    ''' <summary>
    ''' After the dialog is confirmed, the entry becomes a new record with screen ID "2". It is
    ''' inserted before the first later record, or it replaces a record with the same time, or it is
    ''' appended at the end. With times 9:00 and 12:00, a 10:00 entry goes to index 1 and a 12:00
    ''' entry replaces index 1.
    ''' </summary>
    Private Sub クライアントForm_btn新規Click(sender As Object, e As EventArgs)
        Dim idバイタル_利用者 As New dバイタル_利用者

        setダイアログ初期値()
        For Each ii_Data In バイタル集計_リスト
            dバイタル_利用者.記録日時リスト.Add(ii_Data.記録日時)
        Next
        dバイタル_利用者.支援経過など_分類 = ""
        dバイタル_利用者.支援経過など_報告者 = ""
        dバイタル_利用者.支援経過など_報告者_氏名 = ""
        dバイタル_利用者.支援経過など_報告連絡内容 = ""
        dバイタル_利用者.Is連絡メールにも通知 = False
        dバイタル_利用者.連絡メール_グループ名 = ""
        dバイタル_利用者.Is新規 = True

        ' Cancelling leaves both the list and the dirty flag unchanged.
        With idバイタル_利用者
            If .ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End With

        Dim ii新規登録 As Boolean = True
        Dim iiData As New cバイタル_Data
        With iiData
            .IsAdd = True
            .設定画面ID = "2"
            .記録日時 = dバイタル_利用者.記録日時
            .脈拍 = dバイタル_利用者.脈拍
            .呼吸 = dバイタル_利用者.呼吸
            .血圧_高 = dバイタル_利用者.血圧_高
            .血圧_低 = dバイタル_利用者.血圧_低
            .体温 = dバイタル_利用者.体温
            .酸素 = dバイタル_利用者.酸素
            .コメント = dバイタル_利用者.コメント
            .体重 = dバイタル_利用者.体重
            .Is登録状況反映済み = dバイタル_利用者.Is登録状況反映済み
            .Is支援経過にも登録 = dバイタル_利用者.Is支援経過にも登録
            .Is注意事項にも登録 = dバイタル_利用者.Is注意事項にも登録

            .支援経過など_分類 = dバイタル_利用者.支援経過など_分類
            .支援経過など_報告者 = dバイタル_利用者.支援経過など_報告者
            .支援経過など_報告者_氏名 = dバイタル_利用者.支援経過など_報告者_氏名
            .支援経過など_報告連絡内容 = dバイタル_利用者.支援経過など_報告連絡内容
            .Is連絡メールにも通知 = dバイタル_利用者.Is連絡メールにも通知
            .連絡メール_グループ = dバイタル_利用者.連絡メール_グループ名
            For i = 0 To バイタル集計_リスト.Count - 1
                If iiData.記録日時 < バイタル集計_リスト(i).記録日時 Then
                    バイタル集計_リスト.Insert(i, iiData)
                    ii新規登録 = False : Exit For
                ElseIf iiData.記録日時 = バイタル集計_リスト(i).記録日時 Then
                    バイタル集計_リスト(i) = iiData
                    ii新規登録 = False : Exit For
                End If
            Next
        End With
        If ii新規登録 Then
            バイタル集計_リスト.Add(iiData)
        End If
        IsUpdate = True
        renew画面表示()
    End Sub
    ''' <summary>
    ''' Edit handler for a column's header button. The column index comes from the sender's position
    ''' in the button list and is offset by the page start, so with a start of 7 the third button
    ''' edits record 9. The dialog is filled from that record.
    ''' </summary>
    Private Sub クライアントForm_btn見出し_個別設定Click(sender As Object, e As EventArgs)
        Dim idバイタル_利用者 As New dバイタル_利用者
        setダイアログ初期値()

        Dim iIdx As Integer = 0
        For iIdx = 0 To m見出し個別設定_リスト.Count - 1
            If sender.Equals(m見出し個別設定_リスト(iIdx)) Then Exit For
        Next
        Dim iOrgData As cバイタル_Data = バイタル集計_リスト(mページボタン.ページ先頭_Index + iIdx)
        ' The dialog gets the times of every other record, leaving out the one being edited.
        dバイタル_利用者.記録日時リスト = New List(Of Date)
        For Each itバイタル集計 In バイタル集計_リスト
            If itバイタル集計.記録日時 <> iOrgData.記録日時 Then
                dバイタル_利用者.記録日時リスト.Add(itバイタル集計.記録日時)
            End If
        Next

        dバイタル_利用者.設定画面ID = iOrgData.設定画面ID
        dバイタル_利用者.記録日時 = iOrgData.記録日時
        dバイタル_利用者.脈拍 = iOrgData.脈拍
        dバイタル_利用者.呼吸 = iOrgData.呼吸
        dバイタル_利用者.体温 = iOrgData.体温
        dバイタル_利用者.酸素 = iOrgData.酸素
        dバイタル_利用者.血圧_高 = iOrgData.血圧_高
        dバイタル_利用者.血圧_低 = iOrgData.血圧_低
        dバイタル_利用者.体重 = iOrgData.体重
        dバイタル_利用者.コメント = iOrgData.コメント
        dバイタル_利用者.Is登録状況反映済み = iOrgData.Is登録状況反映済み
        dバイタル_利用者.Is注意事項にも登録 = iOrgData.Is注意事項にも登録
        dバイタル_利用者.支援経過など_分類 = iOrgData.支援経過など_分類
        dバイタル_利用者.支援経過など_報告者 = iOrgData.支援経過など_報告者
        dバイタル_利用者.支援経過など_報告者_氏名 = iOrgData.支援経過など_報告者_氏名
        dバイタル_利用者.支援経過など_報告連絡内容 = iOrgData.支援経過など_報告連絡内容

        ' Mail counts as already chosen if either the flag was set or a group name is stored.
        dバイタル_利用者.Is連絡メールにも通知 = If(iOrgData.Is連絡メールにも通知 = False AndAlso iOrgData.連絡メール_グループ = "", False, True)
        dバイタル_利用者.連絡メール_グループ名 = iOrgData.連絡メール_グループ

        With idバイタル_利用者
            If .ShowDialog(クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End With

        ' The record is taken out of the list before any decision, so it is reinserted below
        ' unless it was deleted.
        Dim iiData As cバイタル_Data = バイタル集計_リスト(mページボタン.ページ先頭_Index + iIdx)
        バイタル集計_リスト.RemoveAt(mページボタン.ページ先頭_Index + iIdx)
        ' A deleted record that was never saved (empty 更新キー) is simply dropped. A saved one goes
        ' to the deletion list carrying its follow-up settings for the save.
        If dバイタル_利用者.Is削除 Then
            If "" <> iiData.更新キー Then
                With iiData
                    .IsDelete = True
                    .Is登録状況反映済み = dバイタル_利用者.Is登録状況反映済み
                    .Is支援経過にも登録 = dバイタル_利用者.Is支援経過にも登録
                    .Is注意事項にも登録 = dバイタル_利用者.Is注意事項にも登録

                    .支援経過など_分類 = dバイタル_利用者.支援経過など_分類
                    .支援経過など_報告者 = dバイタル_利用者.支援経過など_報告者
                    .支援経過など_報告者_氏名 = dバイタル_利用者.支援経過など_報告者_氏名
                    .支援経過など_報告連絡内容 = dバイタル_利用者.支援経過など_報告連絡内容
                    .Is連絡メールにも通知 = dバイタル_利用者.Is連絡メールにも通知
                    .連絡メール_グループ = dバイタル_利用者.連絡メール_グループ名

                    バイタル削除_リスト.Add(iiData)
                End With
            End If
        Else
            ' An edited record is marked updated with screen ID "2" and reinserted before the
            ' first later time, or appended if none is later. The time may have changed in the
            ' dialog.
            Dim ii新規登録 As Boolean = True
            With iiData
                .IsUpdate = True
                .設定画面ID = "2"
                .記録日時 = dバイタル_利用者.記録日時
                .脈拍 = dバイタル_利用者.脈拍
                .呼吸 = dバイタル_利用者.呼吸
                .血圧_高 = dバイタル_利用者.血圧_高
                .血圧_低 = dバイタル_利用者.血圧_低
                .体温 = dバイタル_利用者.体温
                .酸素 = dバイタル_利用者.酸素
                .体重 = dバイタル_利用者.体重
                .コメント = dバイタル_利用者.コメント
                .Is登録状況反映済み = dバイタル_利用者.Is登録状況反映済み
                .Is支援経過にも登録 = dバイタル_利用者.Is支援経過にも登録
                .Is注意事項にも登録 = dバイタル_利用者.Is注意事項にも登録

                .支援経過など_分類 = dバイタル_利用者.支援経過など_分類
                .支援経過など_報告者 = dバイタル_利用者.支援経過など_報告者
                .支援経過など_報告者_氏名 = dバイタル_利用者.支援経過など_報告者_氏名
                .支援経過など_報告連絡内容 = dバイタル_利用者.支援経過など_報告連絡内容
                .Is連絡メールにも通知 = dバイタル_利用者.Is連絡メールにも通知
                .連絡メール_グループ = dバイタル_利用者.連絡メール_グループ名
                For i = 0 To バイタル集計_リスト.Count - 1
                    If iiData.記録日時 < バイタル集計_リスト(i).記録日時 Then
                        バイタル集計_リスト.Insert(i, iiData)
                        ii新規登録 = False : Exit For
                    End If
                Next
                If ii新規登録 Then
                    バイタル集計_リスト.Add(iiData)
                End If
            End With
        End If
        IsUpdate = True
        renew画面表示()
    End Sub
    ''' <summary>
    ''' Tells the paging helper the new record count and position before drawing, so the page start
    ''' index is valid for the current list length.
    ''' </summary>
    Private Sub renew画面表示()
        With クライアントForm
            mページボタン.全個数 = バイタル集計_リスト.Count
            mページボタン.Setデータ最終位置()
            show画面表示()
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the graph series for the visible page and updates the header row for each column.
    ''' Data comes only from バイタル集計_リスト and the current page start.
    ''' </summary>
    Private Sub show画面表示()
        With クライアントForm
            ' The checkbox order here (blood pressure last) matches iGraphTypes. It differs from
            ' the order used in initControls.
            Dim iChkBoxes() As CheckBox = {.chk脈拍, .chk呼吸, .chk体温, .chk酸素, .chk体重, .chk血圧}
            Dim iGraph表示 As Boolean()
            ReDim iGraph表示(iChkBoxes.Length - 1)
            ' iKoumoku has one more entry than there are checkboxes. Index 5 is 血圧_高, and the area
            ' graph reads 血圧_低 from index 6 as i+1.
            Dim iKoumoku() As String = {"脈拍", "呼吸", "体温", "酸素", "体重", "血圧_高", "血圧_低"}
            Dim iGraphTypes() As Myバイタル_折れ線_面グラフ.enグラフ_タイプ = {Myバイタル_折れ線_面グラフ.enグラフ_タイプ.脈拍_折れ線グラフ, _
                                        Myバイタル_折れ線_面グラフ.enグラフ_タイプ.呼吸_折れ線グラフ, _
                                        Myバイタル_折れ線_面グラフ.enグラフ_タイプ.体温_折れ線グラフ, _
                                        Myバイタル_折れ線_面グラフ.enグラフ_タイプ.酸素_折れ線グラフ, _
                                        Myバイタル_折れ線_面グラフ.enグラフ_タイプ.体重_折れ線グラフ, _
                                        Myバイタル_折れ線_面グラフ.enグラフ_タイプ.血圧_面グラフ}

            Dim isボタンOn As Boolean = False
            For i As Integer = 0 To iChkBoxes.Length - 1
                If iChkBoxes(i).Checked Then
                    iGraph表示(i) = True : isボタンOn = True
                End If
            Next
            ' When no checkbox is ticked, every graph is shown rather than none.
            If isボタンOn = False Then
                For i As Integer = 0 To iGraph表示.Length - 1
                    iGraph表示(i) = True
                Next
            End If

            Dim i最大表示列数 As Integer = .Myバイタル_折れ線グラフ1._My列数
            Dim iグラフ_パラメータ As Myバイタル_折れ線_面グラフ.グラフ_パラメータ
            With .Myバイタル_折れ線グラフ1.Items
                .Clear()
                For i As Integer = 0 To iGraph表示.Length - 1
                    If iGraph表示(i) Then
                        ' The parameter is sized with the highest index, so it has one slot per
                        ' column.
                        iグラフ_パラメータ = New Myバイタル_折れ線_面グラフ.グラフ_パラメータ(i最大表示列数 - 1)
                        With iグラフ_パラメータ
                            .グラフ種類 = iGraphTypes(i)
                            For j As Integer = 0 To i最大表示列数 - 1
                                ' Columns past the end of the list are filled with -1 and an empty
                                ' comment so they draw nothing.
                                If j + mページボタン.ページ先頭_Index < mページボタン.全個数 Then
                                    .数値(j) = バイタル集計_リスト(j + mページボタン.ページ先頭_Index).数値(iKoumoku(i))
                                    .数値_血圧_低(j) = -1.0
                                    If iKoumoku(i) = "血圧_高" Then
                                        .数値_血圧_低(j) = バイタル集計_リスト(j + mページボタン.ページ先頭_Index).数値(iKoumoku(i + 1))
                                    End If
                                    .コメント(j) = バイタル集計_リスト(j + mページボタン.ページ先頭_Index).コメント
                                Else
                                    .数値(j) = -1.0 : .数値_血圧_低(j) = -1.0 : .コメント(j) = ""
                                End If
                            Next
                        End With
                        .Add(iグラフ_パラメータ)
                    End If
                Next
            End With
            .Myバイタル_折れ線グラフ1.Refresh()

            ' Every header is hidden first, so columns without a record on this page stay blank.
            For i As Integer = 0 To クライアントForm.Myバイタル_折れ線グラフ1._My列数 - 1
                m見出し記録日時_リスト(i).Visible = False
                m見出し一覧設定_リスト(i).Visible = False
                m見出し個別設定_リスト(i).Visible = False
                m見出し注意_リスト(i).Visible = False
            Next

            Dim iitデータ As cバイタル_Data
            For i As Integer = mページボタン.ページ先頭_Index To mページボタン.全個数 - 1
                If クライアントForm.Myバイタル_折れ線グラフ1._My列数 <= (i - mページボタン.ページ先頭_Index) Then
                    Exit For
                ElseIf バイタル集計_リスト(i) Is Nothing Then
                    Continue For
                End If
                iitデータ = バイタル集計_リスト(i)
                With iitデータ
                    Dim iLbl_Idx = i - mページボタン.ページ先頭_Index
                    m見出し記録日時_リスト(iLbl_Idx).Visible = True
                    m見出し記録日時_リスト(iLbl_Idx).Text = fc.d日付関係.和暦MM月DD日_曜日空白HH_colon_MM(.記録日時)
                    m見出し記録日時_リスト(iLbl_Idx).ForeColor = Color.Black
                    ' Date text is red on holidays and Sundays and blue on Saturdays. The weekday
                    ' is found by searching the formatted label text.
                    If mCashManager.Holiday.IsHoliday(.記録日時) Then
                        m見出し記録日時_リスト(iLbl_Idx).ForeColor = Color.FromArgb(202, 19, 26)
                    ElseIf InStr(m見出し記録日時_リスト(iLbl_Idx).Text, "(日)") > 0 Then
                        m見出し記録日時_リスト(iLbl_Idx).ForeColor = Color.FromArgb(202, 19, 26)
                    ElseIf InStr(m見出し記録日時_リスト(iLbl_Idx).Text, "(土)") > 0 Then
                        m見出し記録日時_リスト(iLbl_Idx).ForeColor = Color.FromArgb(0, 0, 255)
                    End If
                    ' Each column shows either the list-screen label or the edit button, depending
                    ' on the record's screen ID. The attention label appears when any reading is
                    ' out of range.
                    m見出し一覧設定_リスト(iLbl_Idx).Visible = .Is一覧設定画面用データ
                    m見出し個別設定_リスト(iLbl_Idx).Visible = .Is個別設定画面用データ
                    m見出し注意_リスト(iLbl_Idx).Visible = .Is注意("")
                End With
            Next

            .My一覧SelectList1.Refresh()

        End With
    End Sub
    ''' <summary>
    ''' Owner-draws one row of the value list. Left of the graph area it shows the item name and its
    ''' reference range. For each record from the page start it shows that record's reading, in the
    ''' attention colour when out of range.
    ''' </summary>
    Private Sub クライアントForm_My一覧リスト_MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
        ' The row's inner key selects the colour panel and the threshold pair, so the keys must be
        ' 0 to 5.
        Dim ii_選択index As Integer = fc.ToInt(cd.内部キー, False)
        With クライアントForm
            IsNoDisp = True
            fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, .My一覧SelectList1.MyGradSelectList1._My通常_表面暗色, .My一覧SelectList1.MyGradSelectList1._My通常_表面明色)
            Dim ii_右位置 = 80
            Dim iiColor = mバイタル項目色_リスト(ii_選択index).BackColor
            With cd.表示テキスト情報(0)
                fc.gグラフィック関係.draw四角形_塗りつぶし(g, .表示位置, 0, 100, sender.Height - 1, iiColor, iiColor, 1)
                fc.gグラフィック関係.draw文字列(g, .表示位置, 2, .表示テキスト)
            End With
            If "体温" = cd.表示テキスト情報(0).表示テキスト Then : ii_右位置 = 68 : End If

            Dim ii_上下限文字 = ""
            Dim i基準値SS() As String = {cバイタル_Data.脈拍_基準_上限値, cバイタル_Data.脈拍_基準_下限値, _
                                                           cバイタル_Data.呼吸_基準_上限値, cバイタル_Data.呼吸_基準_下限値, _
                                                           cバイタル_Data.体温_基準_上限値, cバイタル_Data.体温_基準_下限値, _
                                                           cバイタル_Data.酸素_基準_上限値, cバイタル_Data.酸素_基準_下限値, _
                                                           cバイタル_Data.血圧_基準_上限値, cバイタル_Data.血圧_基準_下限値, _
                                                           cバイタル_Data.体重_基準_上限値, cバイタル_Data.体重_基準_下限値}
            ' The thresholds are stored upper then lower per item, so the text normally reads
            ' lower ～ upper. For the blood-pressure row (key 4) the pair is shown the other way
            ' round. Weight (key 5) has its range text built but not drawn.
            ii_上下限文字 = i基準値SS(ii_選択index * 2 + 1) & " ～ " & i基準値SS(ii_選択index * 2)
            If 4 = ii_選択index Then
                ii_上下限文字 = i基準値SS(ii_選択index * 2) & " ～ " & i基準値SS(ii_選択index * 2 + 1)
            End If
            ' "(共通)" marks that the common defaults, not resident-specific ranges, are in use.
            If cバイタル_Data.Is利用者個別指定あり = False Then
                ii_上下限文字 = ii_上下限文字 & "(共通)"
            End If

            fc.gグラフィック関係.draw四角形_塗りつぶし(g, ii_右位置, 0, 191, sender.Height - 1, iiColor, iiColor, 1)
            If 5 <> ii_選択index Then
                fc.gグラフィック関係.draw文字列(g, ii_右位置, 2, ii_上下限文字, Color.Black)
            End If

            Dim i_左位置 = 0 + .Myバイタル_折れ線グラフ1._My列幅
            For i As Integer = mページボタン.ページ先頭_Index To mページボタン.全個数 - 1
                Dim i_Idx = i - mページボタン.ページ先頭_Index
                Dim iFont色 = Color.Black
                If バイタル集計_リスト(i) Is Nothing Then
                    Continue For
                End If

                ' Each value cell starts 32 pixels right of its graph column. For a graph Left of
                ' 100, a column width of 120 and column 2, x is 100+240+12+20 = 372, and the cell
                ' spans one column width.
                ii_右位置 = .Myバイタル_折れ線グラフ1.Left + i_Idx * i_左位置 + 12
                ii_右位置 = ii_右位置 + 20
                Dim x As Integer = ii_右位置 : Dim x2 As Integer = ii_右位置 + i_左位置 - 0
                Dim y As Integer = 0 : Dim y2 As Integer = sender.Height - 1
                With バイタル集計_リスト(i)
                    If 0 < InStr(cd.表示テキスト情報(0).表示テキスト, "脈拍") Then
                        ii_上下限文字 = .脈拍
                        If "" <> ii_上下限文字 Then
                            If .Is注意("脈拍") Then iFont色 = クライアントForm.lbl注意_1.ForeColor
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, y, x2, y2, iiColor, iiColor, 1)
                            fc.gグラフィック関係.draw文字列(g, ii_右位置 + 54, 2, ii_上下限文字, iFont色)
                        End If
                    ElseIf 0 < InStr(cd.表示テキスト情報(0).表示テキスト, "呼吸") Then
                        ii_上下限文字 = .呼吸
                        If "" <> ii_上下限文字 Then
                            If .Is注意("呼吸") Then iFont色 = クライアントForm.lbl注意_1.ForeColor
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, y, x2, y2, iiColor, iiColor, 1)
                            fc.gグラフィック関係.draw文字列(g, ii_右位置 + 54, 2, ii_上下限文字, iFont色)
                        End If
                    ElseIf 0 < InStr(cd.表示テキスト情報(0).表示テキスト, "体温") Then
                        ii_上下限文字 = .体温
                        If "" <> ii_上下限文字 Then
                            If .Is注意("体温") Then iFont色 = クライアントForm.lbl注意_1.ForeColor
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, y, x2, y2, iiColor, iiColor, 1)
                            fc.gグラフィック関係.draw文字列(g, ii_右位置 + 54, 2, ii_上下限文字, iFont色)
                        End If
                    ElseIf 0 < InStr(cd.表示テキスト情報(0).表示テキスト, "酸素") Then
                        ii_上下限文字 = .酸素
                        If "" <> ii_上下限文字 Then
                            If .Is注意("酸素") Then iFont色 = クライアントForm.lbl注意_1.ForeColor
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, y, x2, y2, iiColor, iiColor, 1)
                            fc.gグラフィック関係.draw文字列(g, ii_右位置 + 54, 2, ii_上下限文字, iFont色)
                        End If
                    ElseIf 0 < InStr(cd.表示テキスト情報(0).表示テキスト, "血圧") Then
                        '血圧-----
                        ii_上下限文字 = .血圧_高
                        Dim i_血圧_低 = .血圧_低
                        If "" <> ii_上下限文字 Then
                            If .Is注意("血圧") Then iFont色 = クライアントForm.lbl注意_1.ForeColor
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, y, x2, y2, iiColor, iiColor, 1)
                            fc.gグラフィック関係.draw文字列(g, ii_右位置 + 54 - 20, 2, ii_上下限文字 & "/" & i_血圧_低, iFont色)
                        End If
                        '-----------
                    ElseIf 0 < InStr(cd.表示テキスト情報(0).表示テキスト, "体重") Then
                        ' Weight is shown with one decimal, and values of zero or below are
                        ' hidden.
                        ii_上下限文字 = .体重
                        '0は表示しない
                        If "" <> ii_上下限文字 AndAlso 0.0 < Val(ii_上下限文字) Then
                            If .Is注意("体重") Then iFont色 = クライアントForm.lbl注意_1.ForeColor
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, x, y, x2, y2, iiColor, iiColor, 1)
                            fc.gグラフィック関係.draw文字列(g, ii_右位置 + 54 - 15, 2, Format(Val(ii_上下限文字), "0.0"), iFont色)
                        End If
                    End If
                End With
            Next
        End With
    End Sub

    ''' <summary>
    ''' Printing first runs the same leave-screen check as changing screens, so pending edits can be
    ''' resolved or printing cancelled.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean
        Dim iIsNG As Boolean = False
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(iIsNG)
        mIs画面切替え直前 = False

        If iIsNG Then : Return False : End If
        Dim i印刷用_バイタルデータ_リストOfリスト As New List(Of List(Of cバイタル_Data))
        Dim i印刷用_バイタルデータ_リスト As New List(Of cバイタル_Data)
        For Each it In バイタル集計_リスト
            i印刷用_バイタルデータ_リスト.Add(it)
        Next
        ' The list is ascending, so removing from the front keeps the six most recent records.
        ' With 10 records, entries 4 to 9 are printed.
        Do While 6 < i印刷用_バイタルデータ_リスト.Count
            i印刷用_バイタルデータ_リスト.RemoveAt(0)
        Loop

        i印刷用_バイタルデータ_リストOfリスト.Add(i印刷用_バイタルデータ_リスト)
        printMain(i印刷用_バイタルデータ_リストOfリスト, mOld_FK_利用者)
        Return True
    End Function
    ''' <summary>
    ''' Builds one page of cells for each non-empty inner list and opens a portrait preview of every
    ''' page.
    ''' </summary>
    Private Sub printMain(ByVal i印刷用_バイタルデータ_リストOfリスト As List(Of List(Of cバイタル_Data)), ByVal iFK_利用者 As String)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))()
        Dim i用紙方向 As en.印刷_方向 = en.印刷_方向.たて
        Dim i印刷位置_Top As Integer
        Dim i_印刷用_セル_リスト As List(Of c印刷_Cell)
        i印刷位置_Top = 1750
        i_印刷用_セル_リスト = New List(Of c印刷_Cell)
        For Each ii_印刷用_バイタルデータ_リスト In i印刷用_バイタルデータ_リストOfリスト
            If ii_印刷用_バイタルデータ_リスト.Count = 0 Then
                Continue For
            End If
            Dim iic利用者 = mCashManager.Get利用者情報(iFK_利用者)
            Dim i対象年月日から, i対象年月日まで As Date
            i対象年月日から = ii_印刷用_バイタルデータ_リスト(0).記録日時
            i対象年月日まで = i対象年月日から

            ' The end date is the last record whose 記録日時 is not the null date, found by scanning
            ' backward. A single record uses its own time for both ends.
            Dim i_act As Integer
            If 1 < ii_印刷用_バイタルデータ_リスト.Count Then
                For i_act = ii_印刷用_バイタルデータ_リスト.Count - 1 To 0 Step -1
                    If Not mAdo.isNullDate(ii_印刷用_バイタルデータ_リスト(i_act).記録日時) Then
                        i対象年月日まで = ii_印刷用_バイタルデータ_リスト(i_act).記録日時 : Exit For
                    End If
                Next
            End If
            Call printHeader(i_印刷用_セル_リスト, i印刷位置_Top, iic利用者.simei, i対象年月日から, i対象年月日まで)
            Call printDetail(i_印刷用_セル_リスト, ii_印刷用_バイタルデータ_リスト)
            Call printFooter(i_印刷用_セル_リスト)

            m印刷処理.PrintDataListOfList.Add(i_印刷用_セル_リスト)
        Next

        Dim iFr As New c印刷プレビュー(i用紙方向, "バイタル印刷")
        iFr.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub
    ''' <summary>
    ''' Writes the title, resident name, print date and covered period. The value passed as
    ''' printWidth sets the width of the title cell, and the later cells copy from it.
    ''' </summary>
    Private Sub printHeader(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal simei As String, ByVal i対象年月日から As Date, ByVal i対象年月日まで As Date)
        Dim i印刷_Cell As New c印刷_Cell
        Dim i矩形背景_Color = Color.FromArgb(212, 212, 212)
        Dim i矩形_左 As Integer
        i矩形_左 = 50
        Dim i矩形_上 As Integer = 50

        Dim iItem As New c印刷_Cell(pdList)
        With iItem
            .NoFrame = True : .top = i矩形_上 : .width = printWidth
            .TextSet("バイタル管理表", en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
            .FontSet(14, "ＭＳ ゴシック", False)
        End With

        iItem = iItem.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With iItem
            .WithUnderLine = 4
            .TextSet(simei & " 様", en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
            .FontSet(12, "ＭＳ ゴシック", False)
        End With

        iItem = iItem.CellCopy(pdList, en.印刷セル_コピー方向.下) '下へコピー
        With iItem
            .TextSet(fc.d日付関係.和暦YMD(fc.d日付関係.当日(), False) & " 印刷", en.印刷セル_テキスト印刷位置.右寄せ, en.印刷_セキュリティ考慮.考慮しない)
            .FontSet(10, "ＭＳ ゴシック", False)
        End With

        iItem = iItem.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With iItem
            .left = 200
            .top += 60
            Dim iiテキスト As String = fc.d日付関係.和暦YM(i対象年月日から, False)
            ' A single timestamp prints as that month followed by "分". Otherwise the full period
            ' from the first to the last time is shown.
            If i対象年月日から = i対象年月日まで Then
                iiテキスト = iiテキスト & "分"
            Else
                iiテキスト = "期間：" & fc.d日付関係.和暦YMDHM(i対象年月日から) & " ～ " & fc.d日付関係.和暦YMDHM(i対象年月日まで)
            End If
            .TextSet(iiテキスト, en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
            .FontSet(11, "ＭＳ ゴシック", False)
        End With
    End Sub
    Private Sub printFooter(ByVal pdList As List(Of c印刷_Cell))
    End Sub
    ''' <summary>
    ''' Stacks six graphs, each 310 high with a 70 gap, so their tops are 170, 550, 930, 1310, 1690
    ''' and 2070. The table of times and comments then starts at 2450. Scales and reference ranges
    ''' are read from the on-screen graph.
    ''' </summary>
    Private Sub printDetail(ByVal pdList As List(Of c印刷_Cell), ByVal i印刷用_バイタルデータ_リスト As List(Of cバイタル_Data))
        Dim iグラフ列数 As Integer = 6
        Dim iグラフ左位置 As Integer = 150
        Dim iグラフ高さ As Integer = 310
        Dim iグラフ幅 As Integer = 1500
        Dim iグラフ間隔 As Integer = 70
        Dim iグラフ上位置 As Integer = 170
        Dim iグラフ目盛幅 As Integer = 50
        Dim i最小値 As Double = 0.0
        Dim i最大値 As Double = 200.0
        Dim i間隔 As Double = 25.0
        Dim i基準最低値 As Double = 0.0
        Dim i基準最高値 As Double = 0.0

        i最小値 = クライアントForm.Myバイタル_折れ線グラフ1._My脈拍_目盛_最低数値
        i最大値 = クライアントForm.Myバイタル_折れ線グラフ1._My脈拍_目盛_最高数値
        i基準最低値 = クライアントForm.Myバイタル_折れ線グラフ1._My脈拍_基準_下限数値
        i基準最高値 = クライアントForm.Myバイタル_折れ線グラフ1._My脈拍_基準_上限数値
        ' Eight equal steps give nine scale labels. A pulse scale of 0 to 200 steps by 25.
        i間隔 = (i最大値 - i最小値) / 8.0
        printGraph(pdList, i印刷用_バイタルデータ_リスト, "脈拍", _
                   iグラフ左位置, iグラフ上位置, iグラフ幅, iグラフ高さ, iグラフ列数, iグラフ目盛幅, _
                   i最小値, i最大値, i間隔, i基準最低値, i基準最高値)
        iグラフ上位置 = iグラフ上位置 + (iグラフ高さ + iグラフ間隔)

        i最小値 = クライアントForm.Myバイタル_折れ線グラフ1._My呼吸_目盛_最低数値
        i最大値 = クライアントForm.Myバイタル_折れ線グラフ1._My呼吸_目盛_最高数値
        i基準最低値 = クライアントForm.Myバイタル_折れ線グラフ1._My呼吸_基準_下限数値
        i基準最高値 = クライアントForm.Myバイタル_折れ線グラフ1._My呼吸_基準_上限数値
        i間隔 = (i最大値 - i最小値) / 8.0
        printGraph(pdList, i印刷用_バイタルデータ_リスト, "呼吸", _
                   iグラフ左位置, iグラフ上位置, iグラフ幅, iグラフ高さ, iグラフ列数, iグラフ目盛幅, _
                   i最小値, i最大値, i間隔, i基準最低値, i基準最高値)
        iグラフ上位置 = iグラフ上位置 + (iグラフ高さ + iグラフ間隔)

        i最小値 = クライアントForm.Myバイタル_折れ線グラフ1._My血圧_目盛_最低数値
        i最大値 = クライアントForm.Myバイタル_折れ線グラフ1._My血圧_目盛_最高数値
        i基準最低値 = クライアントForm.Myバイタル_折れ線グラフ1._My血圧_基準_下限数値
        i基準最高値 = クライアントForm.Myバイタル_折れ線グラフ1._My血圧_基準_上限数値
        i間隔 = (i最大値 - i最小値) / 8.0
        printGraph(pdList, i印刷用_バイタルデータ_リスト, "血圧", _
                   iグラフ左位置, iグラフ上位置, iグラフ幅, iグラフ高さ, iグラフ列数, iグラフ目盛幅, _
                   i最小値, i最大値, i間隔, i基準最低値, i基準最高値)
        iグラフ上位置 = iグラフ上位置 + (iグラフ高さ + iグラフ間隔)

        i最小値 = クライアントForm.Myバイタル_折れ線グラフ1._My体温_目盛_最低数値
        i最大値 = クライアントForm.Myバイタル_折れ線グラフ1._My体温_目盛_最高数値
        i基準最低値 = クライアントForm.Myバイタル_折れ線グラフ1._My体温_基準_下限数値
        i基準最高値 = クライアントForm.Myバイタル_折れ線グラフ1._My体温_基準_上限数値
        i間隔 = (i最大値 - i最小値) / 8.0
        printGraph(pdList, i印刷用_バイタルデータ_リスト, "体温", _
                   iグラフ左位置, iグラフ上位置, iグラフ幅, iグラフ高さ, iグラフ列数, iグラフ目盛幅, _
                   i最小値, i最大値, i間隔, i基準最低値, i基準最高値)
        iグラフ上位置 = iグラフ上位置 + (iグラフ高さ + iグラフ間隔)

        i最小値 = クライアントForm.Myバイタル_折れ線グラフ1._My酸素_目盛_最低数値
        i最大値 = クライアントForm.Myバイタル_折れ線グラフ1._My酸素_目盛_最高数値
        i基準最低値 = クライアントForm.Myバイタル_折れ線グラフ1._My酸素_基準_下限数値
        i基準最高値 = クライアントForm.Myバイタル_折れ線グラフ1._My酸素_基準_上限数値
        i間隔 = (i最大値 - i最小値) / 8.0

        printGraph(pdList, i印刷用_バイタルデータ_リスト, "酸素", _
                   iグラフ左位置, iグラフ上位置, iグラフ幅, iグラフ高さ, iグラフ列数, iグラフ目盛幅, _
                   i最小値, i最大値, i間隔, i基準最低値, i基準最高値)
        iグラフ上位置 = iグラフ上位置 + (iグラフ高さ + iグラフ間隔)

        i最小値 = クライアントForm.Myバイタル_折れ線グラフ1._My体重_目盛_最低数値
        i最大値 = クライアントForm.Myバイタル_折れ線グラフ1._My体重_目盛_最高数値
        i基準最低値 = クライアントForm.Myバイタル_折れ線グラフ1._My体重_基準_下限数値
        i基準最高値 = クライアントForm.Myバイタル_折れ線グラフ1._My体重_基準_上限数値
        i間隔 = (i最大値 - i最小値) / 8.0
        printGraph(pdList, i印刷用_バイタルデータ_リスト, "体重", _
                   iグラフ左位置, iグラフ上位置, iグラフ幅, iグラフ高さ, iグラフ列数, iグラフ目盛幅, _
                   i最小値, i最大値, i間隔, i基準最低値, i基準最高値)
        iグラフ上位置 = iグラフ上位置 + (iグラフ高さ + iグラフ間隔)

        Dim ii_行高さ As Integer = 35
        Dim ii_日付幅 As Integer = 350
        Dim ii_コメント幅 As Integer = 750
        Dim ii_top As Integer = iグラフ上位置
        'ーーーーーーーーーーーーーーーーーーーーーーーーーーーーーー
        'ーー タイトル表示
        'ーーーーーーーーーーーーーーーーーーーーーーーーーーーーーー

        Dim iItem As New c印刷_Cell(pdList)
        With iItem
            .FontSet(8, "ＭＳ ゴシック", False)
            .TextSet("記録日時", en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
            .left = 200 : .top = ii_top : .height = ii_行高さ : .width = ii_日付幅 : .FrameBold = 4
        End With

        Dim iコメントItem As c印刷_Cell
        iコメントItem = iItem.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With iコメントItem
            .TextSet("コメント", en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
            .width = ii_コメント幅
        End With

        ' One table row per printed record. Each new cell is copied downward from the cell above,
        ' so it keeps the column position and width.
        For Each it In i印刷用_バイタルデータ_リスト
            iItem = iItem.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With iItem
                .TextSet(fc.d日付関係.和暦MM月DD日空白HH_colon_MM(it.記録日時), en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
            End With

            iコメントItem = iコメントItem.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With iコメントItem
                .TextSet(it.コメント, en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
            End With
        Next

    End Sub
    ''' <summary>
    ''' Draws one framed graph from print cells: column time labels, grey bands outside the
    ''' reference range, grid lines, scale labels, a polyline with dots and values, and for blood
    ''' pressure a second line for the low reading. The frame cell itself is added last.
    ''' </summary>
    Private Sub printGraph(ByVal pdList As List(Of c印刷_Cell), ByVal i印刷用_バイタルデータ_リスト As List(Of cバイタル_Data), _
                           ByVal iグラフ_タイトル As String, _
                           ByVal iグラフ左位置 As Integer, ByVal iグラフ上位置 As Integer, _
                           ByVal iグラフ幅 As Integer, ByVal iグラフ高さ As Integer, _
                           ByVal i列数 As Integer, ByVal i目盛幅 As Integer, _
                           ByVal i最小値 As Double, ByVal i最大値 As Double, ByVal i間隔 As Double, _
                           ByVal i基準最低値 As Double, ByVal i基準最高値 As Double)
        ' The plot uses the height minus 30, which leaves room for the time labels. Columns are
        ' the width divided by the column count, so 1500 over 6 gives 250.
        Dim iグラフ = iグラフ高さ - 30
        Dim i列幅 = CInt(iグラフ幅 / i列数)
        Dim iItem As New c印刷_Cell
        With iItem
            .left = iグラフ左位置 + i目盛幅
            .top = iグラフ上位置
            .width = i列幅 * i列数
            .height = iグラフ
        End With
        Dim iタイトル As New c印刷_Cell(pdList)
        With iタイトル
            .left = 10 : .top = iItem.top - 0
            .TextSet("【" & iグラフ_タイトル & "】", en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
        End With

        Dim i基準背景色 As Color = Color.FromArgb(230, 230, 230)
        ' n is print units per value unit. For a height of 310 and a scale of 0 to 200, n is
        ' 280/200 = 1.4.
        Dim n As Double = iグラフ / CDbl(i最大値 - i最小値)
        ' The grey bands cover the parts below the lower reference and above the upper reference.
        ' With a reference of 60 to 100 on 0 to 200, they are 84 and 140 units tall. A reference
        ' outside the scale gives zero and no band.
        Dim i下部背景高さ = CInt(Math.Max(0, (i基準最低値 - i最小値)) * n)
        For i As Integer = 0 To i印刷用_バイタルデータ_リスト.Count - 1
            Dim iActItem As c印刷_Cell
            iActItem = New c印刷_Cell(pdList)
            With iActItem
                .NoFrame = True
                .left = iItem.left + i * i列幅 : .top = iItem.top + iItem.height + 4
                .width = i列幅 : .height = 30
                .TextSet(fc.d日付関係.和暦MM月DD日空白HH_colon_MM(i印刷用_バイタルデータ_リスト(i).記録日時), _
                         en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
            End With
        Next
        If 0 < i下部背景高さ Then
            Dim i下部背景 As New c印刷_Cell(pdList)
            With i下部背景
                .NoFrame = True : .BackColor = i基準背景色
                .left = iItem.left
                .top = iItem.top + iItem.height - i下部背景高さ
                .width = iItem.width : .height = i下部背景高さ
            End With
        End If
        Dim i上部背景高さ = CInt(Math.Max(0, (i最大値 - i基準最高値)) * n)
        If 0 < i上部背景高さ Then
            Dim i上部背景 As New c印刷_Cell(pdList)
            With i上部背景
                .NoFrame = True : .BackColor = i基準背景色
                .left = iItem.left
                .top = iItem.top
                .width = iItem.width : .height = i上部背景高さ
            End With
        End If

        ' Vertical dividers are drawn only between columns, so 6 columns get 5 lines.
        For i As Integer = 1 To i列数 - 1
            Dim iCell As New c印刷_Cell(pdList)
            With iCell
                .AttrLine = True : .left = iItem.left + i * i列幅 : .top = iItem.top : .height = iItem.height : .width = 0
            End With
        Next
        ' Scale labels go from the maximum down. The first label is a new cell and each later one
        ' copies the previous, so a label exists before any copy is made. Body temperature keeps
        ' one decimal, and no grid line is drawn at the minimum because the frame covers it.
        For i As Double = i最大値 To i最小値 Step -i間隔
            Dim s数値 As String = i
            Dim iItem1 As c印刷_Cell
            If 0 < InStr(iグラフ_タイトル, "体温") Then
                s数値 = Format(i, "##.0")
            End If
            If i最大値 = i Then
                iItem1 = New c印刷_Cell(pdList)
                With iItem1
                    .NoFrame = True : .FontSet(6, "ＭＳ ゴシック", False)
                    .left = iItem.left - 15 : .top = iItem.top - 4
                    .TextSet(s数値, en.印刷セル_テキスト印刷位置.右寄せ, en.印刷_セキュリティ考慮.考慮しない)
                End With
            Else
                iItem1 = iItem1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With iItem1
                    .top = iItem.top + CInt(n * (i最大値 - i))
                    .TextSet(s数値, en.印刷セル_テキスト印刷位置.右寄せ, en.印刷_セキュリティ考慮.考慮しない)
                End With

                If i <> i最小値 Then
                    Dim iCell As New c印刷_Cell(pdList)
                    With iCell
                        .AttrLine = True : .left = iItem.left : .width = iItem.width : .top = iItem1.top : .height = 0
                    End With
                End If
            End If
        Next

        Dim iグラフ値SS As New List(Of Single), i血圧_低SS As New List(Of Single)
        Dim iPStack, i血圧_低PStack As New List(Of Point)

        For i As Integer = 0 To i印刷用_バイタルデータ_リスト.Count - 1
            ' The value defaults to 血圧_高 and is replaced when the title names another item. An
            ' empty reading becomes -1 and is skipped, so no point is drawn for that column.
            Dim iDouble As Single = CSng(CStr(IIf("" = i印刷用_バイタルデータ_リスト(i).血圧_高, "-1", i印刷用_バイタルデータ_リスト(i).血圧_高)))
            If 0 < InStr(iグラフ_タイトル, "脈拍") Then
                iDouble = CSng(CStr(IIf("" = i印刷用_バイタルデータ_リスト(i).脈拍, "-1", i印刷用_バイタルデータ_リスト(i).脈拍)))
            ElseIf 0 < InStr(iグラフ_タイトル, "呼吸") Then
                iDouble = CSng(CStr(IIf("" = i印刷用_バイタルデータ_リスト(i).呼吸, "-1", i印刷用_バイタルデータ_リスト(i).呼吸)))
            ElseIf 0 < InStr(iグラフ_タイトル, "体温") Then
                iDouble = CSng(CStr(IIf("" = i印刷用_バイタルデータ_リスト(i).体温, "-1", i印刷用_バイタルデータ_リスト(i).体温)))
            ElseIf 0 < InStr(iグラフ_タイトル, "酸素") Then
                iDouble = CSng(CStr(IIf("" = i印刷用_バイタルデータ_リスト(i).酸素, "-1", i印刷用_バイタルデータ_リスト(i).酸素)))
            ElseIf 0 < InStr(iグラフ_タイトル, "体重") Then
                iDouble = CSng(CStr(IIf("" = i印刷用_バイタルデータ_リスト(i).体重, "-1", i印刷用_バイタルデータ_リスト(i).体重)))
            End If
            If iDouble < 0.0 Then Continue For
            ' Values are clamped into the scale so an outlying reading is drawn at the edge. The
            ' printed figure is the clamped value.
            iDouble = Math.Max(CSng(i最小値), Math.Min(iDouble, CSng(i最大値)))
            iグラフ値SS.Add(iDouble)
            ' Each point sits at its column centre, left + i×250 + 125 for 250-wide columns, and
            ' its height is measured from the bottom of the plot.
            iPStack.Add(New Point(CInt(iItem.left + i * i列幅 + i列幅 / 2), _
                                  CInt(iItem.top + iItem.height - (iDouble - i最小値) * n)))

            If 0 < InStr(iグラフ_タイトル, "血圧") Then
                Dim ii_血圧_低 As Single = Math.Max(CSng(i最小値), Math.Min(CSng(i印刷用_バイタルデータ_リスト(i).血圧_低), CSng(i最大値)))
                i血圧_低SS.Add(ii_血圧_低)
                i血圧_低PStack.Add(New Point(CInt(iItem.left + i * i列幅 + i列幅 / 2), _
                                          CInt(iItem.top + iItem.height - (ii_血圧_低 - i最小値) * n)))
            Else
                i血圧_低SS.Add(-1.0F)
            End If
        Next

        ' A single point gets a start point added at the bottom-left corner so that one segment is
        ' drawn. The low blood-pressure stack gets the same point.
        If iPStack.Count = 1 Then
            iPStack.Insert(0, New Point(iItem.left, iItem.top + iItem.height))
            i血圧_低PStack.Insert(0, New Point(iItem.left, iItem.top + iItem.height))
        End If

        Dim iCell1, iCell2 As c印刷_Cell
        ' For each point, a segment to the next point (except after the last), an 8×8 dot and a
        ' small value label are added.
        For i As Integer = 0 To iPStack.Count - 1
            '線
            If i < iPStack.Count - 1 Then
                iCell1 = New c印刷_Cell(pdList)
                With iCell1
                    .AttrGraphLine = True
                    .left = iPStack.Item(i).X : .top = iPStack(i).Y
                    .width = iPStack(i + 1).X - iCell1.left : .height = iPStack(i + 1).Y - iCell1.top
                    .FrameBold = 4
                End With
            End If

            '点
            iCell2 = New c印刷_Cell(pdList)
            With iCell2
                .left = iPStack(i).X - 4 : .top = iPStack(i).Y - 4
                .width = 8 : .height = 8
                .BackColor = Color.Black
            End With

            '数値
            Dim iCell3 = New c印刷_Cell(pdList)
            With iCell3
                .NoFrame = True
                .left = iPStack(i).X - 16 : .top = iPStack(i).Y - 16
                .width = 1 : .height = 0
                .FontSet(5, "ＭＳ ゴシック", False)
                Dim iMemo As String = ""
                If i < iグラフ値SS.Count Then
                    iMemo = Format(iグラフ値SS(i), "##0")
                End If
                If 0 < InStr(iグラフ_タイトル, "体温") OrElse 0 < InStr(iグラフ_タイトル, "体重") Then
                    If i < iグラフ値SS.Count Then
                        iMemo = Format(iグラフ値SS(i), "##0.0")
                    End If
                Else
                    ' Three-digit labels move 4 units left to stay centred over the dot.
                    If 3 = Len(iMemo) Then
                        .left -= 4
                    End If
                End If
                .TextSet(iMemo, en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
            End With

            '血圧の下部
            If 0 < InStr(iグラフ_タイトル, "血圧") Then
                ' The low blood-pressure line is drawn the same way, with its label placed below
                ' the dot instead of above.
                If i < iPStack.Count - 1 Then
                    iCell1 = New c印刷_Cell(pdList)
                    With iCell1
                        .AttrGraphLine = True
                        .left = i血圧_低PStack(i).X : .top = i血圧_低PStack(i).Y
                        .width = i血圧_低PStack(i + 1).X - iCell1.left : .height = i血圧_低PStack(i + 1).Y - iCell1.top
                        .FrameBold = 4
                    End With
                End If

                '点
                iCell2 = New c印刷_Cell(pdList)
                With iCell2
                    .left = i血圧_低PStack(i).X - 4 : .top = i血圧_低PStack(i).Y - 4
                    .width = 8 : .height = 8
                    .BackColor = Color.Black
                End With

                '数値
                iCell3 = New c印刷_Cell(pdList)
                With iCell3
                    .NoFrame = True
                    .left = i血圧_低PStack(i).X - 16 : .top = i血圧_低PStack(i).Y + 16
                    .width = 1 : .height = 0
                    .FontSet(5, "ＭＳ ゴシック", False)
                    Dim iMemo As String = ""
                    If i < i血圧_低SS.Count Then
                        iMemo = Format(i血圧_低SS(i), "##0")
                    End If
                    If 3 = Len(iMemo) Then
                        .left -= 4
                    End If
                    .TextSet(iMemo, en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
                End With
            End If
        Next
        ' The frame is added last with a heavy border, so it is drawn over the bands and lines.
        iItem.FrameBold = 10
        pdList.Add(iItem)
    End Sub
End Class

''' <summary>
''' A row control for the daily work log detail that shows either a free-text content box or a tally
''' of users by care level and sex, chosen by the item combo text "集計". The constructor gathers
''' tagged child controls into the item list behind the row's data object and sets read-only mode
''' from m日誌作成モード. The tally button reads monthly service records and fills fourteen count boxes.
''' Screen2Data packs those boxes into the content text with "/" before the base save, and
''' Data2Screen unpacks them after the base load. Size changes of the content box resize the row,
''' and the row re-raises its own SizeChanged event.
''' </summary>
Public Class My日常業務_日誌_行
    Inherits My詳細行_基本

#Region "コントロール配列作る：アルゴリズム"
    ''' <summary>
    ''' The order is seven male boxes from 要支援1 to 要介護5, then the same seven for female.
    ''' Get実績集計データ's values array and the "/"-separated positions in 内容.Text both depend on this
    ''' order.
    ''' </summary>
    Dim aTxtBox() As TextBox
#End Region

    Private Sub EventHandlerPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        e.Graphics.Clear(Me.BackColor)
        If _Selected Then
            ' The selection frame is drawn over the freshly cleared background, so an unselected
            ' row paints as plain BackColor.
            FcColeredRectangleCreater.Draw(e.Graphics, New Rectangle(0, 0, Me.Width, Me.Height))
        End If
    End Sub

    Dim _ReadOnly As Boolean
    ''' <summary>
    ''' Setting true makes the content box read-only, whites its background and adds an explanatory
    ''' tooltip. Setting false only lifts ReadOnly, so the color and tooltip stay as they were.
    ''' </summary>
    Public Property _MyReadOnly() As Boolean
        Get
            Return _ReadOnly
        End Get
        Set(ByVal value As Boolean)
            _ReadOnly = value
            Me.内容.TextBox1.ReadOnly = value
            If value Then
                '1-2.2月の改修:　0000268: (1-2)２月に向けた改修要件    「職員日誌参照」時、日誌の内容が編集できてしまう件の修正
                Me.内容.TextBox1.BackColor = Color.White
                Me.内容.ToolTip1.SetToolTip(Me.内容.TextBox1, "「職員日誌参照」時は、編集できません。")
            End If

        End Set
    End Property

    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub 内容_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 内容.SizeChanged

        ' The group box is fitted to the content control plus a 5 px margin, and the row is never
        ' shorter than 104. Example: group Top 1 and Height 80 give 81, which is under 104, so the
        ' row is 104. Height 150 gives 151 + 5 = 156.
        Me.gb内容.Height = Me.内容.Top + Me.内容.Height + 5
        If Me.gb内容.Top + Me.gb内容.Height < 104 Then
            Me.Height = 104
        Else
            Me.Height = Me.gb内容.Top + Me.gb内容.Height + 5
        End If
    End Sub

    Private Sub 項目_MyTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 項目._MyTextChanged
        ' In template mode the captions are blanked and the tally group is disabled. Otherwise
        ' both captions show the item name in brackets.
        If Me.Isひな型表示 Then
            Me.gb内容.Text = ""
            Me.gb要介護度別集計.Text = ""
            Me.gb要介護度別集計.Enabled = False
        Else
            Me.gb内容.Text = "【" & Me.項目.ComboBox1.Text & "】"
            Me.gb要介護度別集計.Text = "【" & Me.項目.ComboBox1.Text & "】"
            Me.gb要介護度別集計.Enabled = True
        End If

        Select Case Me.項目.ComboBox1.Text
            Case "集計"
                要介護度別集計表示()
            Case Else
                Me.gb内容.Visible = True
                Me.gb要介護度別集計.Visible = False
                ' Any item other than "集計" shows the content group and resizes the row to it.
                Me.Height = Me.gb内容.Top + Me.gb内容.Height + 5
        End Select
    End Sub

    Private Sub 要介護度別集計表示()
        Me.gb内容.Visible = False
        Me.gb要介護度別集計.Visible = True
        Me.Height = Me.gb要介護度別集計.Top + Me.gb要介護度別集計.Height + 5

    End Sub

    Dim mIsひな型表示 As Boolean = False
    Public Property Isひな型表示() As Boolean
        Get
            Return mIsひな型表示
        End Get
        Set(ByVal value As Boolean)
            mIsひな型表示 = value
            ' Leaving template mode moves both groups to the top and hides the item combo and
            ' label. It writes the _ReadOnly field directly, so the textbox ReadOnly state and
            ' colors are not changed.
            If mIsひな型表示 Then
                Me.項目.Visible = True
                Me.Label1.Visible = True
            Else
                Me.gb内容.Top = 1
                Me.gb要介護度別集計.Top = 1
                Me.Height = Me.gb内容.Top + Me.gb内容.Height + 5
                Me._ReadOnly = False
                Me.項目.Visible = False
                Me.Label1.Visible = False
            End If
        End Set
    End Property



    Private Sub My日常業務_日誌_行_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' The class declares its own SizeChanged event, which hides the inherited one from
        ' callers. The base event is therefore forwarded here with the same sender and arguments.
        RaiseEvent SizeChanged(sender, e)

    End Sub

    Public Sub New()

        ' InitializeComponent must run first, because the tag scan, the data object and the box
        ' array all need the designer controls to exist.
        Me.InitializeComponent()
        '-----------------------------------------------------
        'コントロール配列にするテキストボックスの配列を作る
        Dim a_cItemData As New List(Of cItemData)()
        Dim aControls As ArrayList = mComSub.GetChildControlsList((Me), True)
        For Each c As Control In aControls
            Dim aTag As String = fc.s文字関係.Null2String(c.Tag)
            AddControl_List(c, aTag, a_cItemData)
        Next
        mBrivariaModule.SetContextMenu("T_日常業務_業務日誌_詳細", a_cItemData, "")

        Dim cd As cデータ_日常業務_日誌_詳細 = _
            New cデータ_日常業務_日誌_詳細(a_cItemData, _
                                        "T_日常業務_業務日誌_詳細")
        Me.mData = cd

        ' Mode 0 opens the row for viewing only. The next line expects TextBox1 to already have a
        ' context menu, or it throws.
        If m日誌作成モード = 0 Then
            Me._MyReadOnly = True  '参照専用
            Me.内容.TextBox1.ContextMenuStrip.Enabled = False
        Else
            Me._MyReadOnly = False '編集可で起動する

            'メニュー設定
            mBrivariaModule.SetContextMenu("T_日常業務_業務日誌_詳細", a_cItemData, "")
        End If

        Me.項目.ComboBox1.Text = ""

        Me.内容.TextBox1.Text = ""
        Me.gb内容.Text = ""
        Me.gb要介護度別集計.Visible = False


        'ここから　コントロール配列にするテキストボックスの配列を作る
        Me.aTxtBox = New TextBox() _
                                { _
                                    Me.txt要支援1_男性, _
                                    Me.txt要支援2_男性, _
                                    Me.txt要介護1_男性, _
                                    Me.txt要介護2_男性, _
                                    Me.txt要介護3_男性, _
                                    Me.txt要介護4_男性, _
                                    Me.txt要介護5_男性, _
                                    Me.txt要支援1_女性, _
                                    Me.txt要支援2_女性, _
                                    Me.txt要介護1_女性, _
                                    Me.txt要介護2_女性, _
                                    Me.txt要介護3_女性, _
                                    Me.txt要介護4_女性, _
                                    Me.txt要介護5_女性 _
                                }


        'テキストボックスのテキストが変更された時に、項目の内容を更新する(コントロール配列)。
        Dim aTxt As TextBox
        ' All fourteen boxes share one TextChanged handler. Filling them from the tally or from
        ' saved data fires it as well.
        For Each aTxt In aTxtBox
            AddHandler aTxt.TextChanged, AddressOf Event_値変更
        Next
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        ' A white wColor is swapped for light gray and repainted at once. Any other wColor is used
        ' as it is.
        If wColor = Color.White Then
            Me.BackColor = Color.FromArgb(235, 235, 235)
            Me.Refresh()
        Else
            Me.BackColor = wColor
        End If
    End Sub

    '----------------------------------------------------------
    Private Sub Get実績集計データ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn集計.Click

        Dim Ado As cAdo = fc.AdoObj_Upd

        Dim values() As Integer
        ''手順１：対象年月内の実績情報をすべて抽出
        Dim c月単位 As New c請求_月単位情報("", 0)
        Dim aList_見 As New List(Of c月間DB_データ)

        Dim iCount As Integer
        ' The range end is the target day with 23:59:59, so Between covers the whole day from the
        ' start value Shared対象日.
        Dim strGLWhere_終了日 As String = fc.d日付関係.西暦YMD_SQL形式111_Slash(c日常業務_業務日誌.Shared対象日) & " 23:59:59"
        Dim GLWhere_終了日 As String = _
            String.Format("And P.[サービス終了日時] Between '{0}' And '{1}'", c日常業務_業務日誌.Shared対象日, strGLWhere_終了日)

        'ステップ１（データベースにアクセスするより、メモリ上で処理すべし。）
        Dim strSelect As String = _
            "Select P.* {6} From [{0}] P Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[請求外フラグ] Is Null And M.[{2}] = P.[{3}] {4} {5}"
        ' P is the monthly table and M is the monthly info table, joined by key. Only M rows with
        ' no deletion mark and no off-billing flag pass. {4} adds the where clause from
        ' AdoMakeSqlWhere, {5} adds the end-time range, and {6} is empty, so no extra columns are
        ' selected.
        Dim strExecute As String = _
            String.Format(strSelect, _
                          "T_実績管理_居宅_月間", _
                          "T_実績管理_月単位情報", _
                          "PK_実績_メイン", _
                          "FK_実績_メイン", _
                          mAdo.AdoMakeSqlWhere("P", True), _
                          GLWhere_終了日, _
                          "")

        Ado.GetRs(strExecute)

        iCount = 1
        ' Each row is loaded as an actual record. It is kept only when its service type and
        ' provider belong to the company's own service offices.
        While Not Ado.EOF
            Dim p As New c月間DB_データ
            p.LoadData_Ado(Ado, en.プランまたは実績.実績)

            If mCashManager.Get自社情報.Is自社_サービス提供事業所(CInt(Val(p.対象_サービス種類)), p.FK_サービス事業所) = True Then
                aList_見.Add(p)
            End If
            Ado.MoveNext()

        End While


        Dim c集計データ_日誌用 As New i集計データ_日誌用()

        c集計データ_日誌用.利用者リスト = New List(Of cCashRiyosya)()

        For Each item月間_見 As c月間DB_データ In aList_見
            Dim cr As cCashRiyosya = mCashManager.Get利用者情報(item月間_見.FK_利用者)

            ' The care level comes from the insurer record valid at the service start time of this
            ' record.
            Dim oHo As cCashHokensyo = cr.GetHokensyoInf(item月間_見.サービス開始日時, True, "")

            Dim isIncrement As Boolean = False '利用者数をカウントアップするか

            Select Case Mid(item月間_見.対象_サービス種類, 1, 2)
                Case "15", "65"
                    If c集計データ_日誌用.サービス種類 = en事業所_サービス種類.認知症対応型共同生活介護 Then
                        '2008.10.09:履歴番号55:T_0000046　(現行機能)　⑫　「日誌集計」で、複数のサービスを集計している場合、区分支給限度額は、適切に表示し
                        isIncrement = True
                    End If
                Case Else
            End Select


            Dim cnt利用者 As Boolean = True '利用者をカウントするか

            ' This is a linear scan by PK_Key. A user with several records is counted once, using
            ' the care level from their first kept record. Example: three records for one user add
            ' 1, not 3.
            For Each itmE As cCashRiyosya In c集計データ_日誌用.利用者リスト
                If itmE.PK_Key = cr.PK_Key Then
                    cnt利用者 = False
                    Exit For
                End If
            Next


            If cnt利用者 = True Then
                c集計データ_日誌用.利用者リスト.Add(cr)

                ' Any sex value other than "男性" falls into the female counters. Care levels are
                ' matched with full-width digits. A level that matches no case adds to no counter,
                ' but the user is still put in the list and will not be counted again.
                If cr.seibetu = "男性" Then
                    Select Case oHo.Yokaigodo
                        Case "要支援１"
                            c集計データ_日誌用.実人数_要支援1_男性 += 1
                        Case "要支援２"
                            c集計データ_日誌用.実人数_要支援2_男性 += 1
                        Case "要介護１"
                            c集計データ_日誌用.実人数_要介護1_男性 += 1
                        Case "要介護２"
                            c集計データ_日誌用.実人数_要介護2_男性 += 1
                        Case "要介護３"
                            c集計データ_日誌用.実人数_要介護3_男性 += 1
                        Case "要介護４"
                            c集計データ_日誌用.実人数_要介護4_男性 += 1
                        Case "要介護５"
                            c集計データ_日誌用.実人数_要介護5_男性 += 1
                    End Select

                Else
                    Select Case oHo.Yokaigodo
                        Case "要支援１"
                            c集計データ_日誌用.実人数_要支援1_女性 += 1
                        Case "要支援２"
                            c集計データ_日誌用.実人数_要支援2_女性 += 1
                        Case "要介護１"
                            c集計データ_日誌用.実人数_要介護1_女性 += 1
                        Case "要介護２"
                            c集計データ_日誌用.実人数_要介護2_女性 += 1
                        Case "要介護３"
                            c集計データ_日誌用.実人数_要介護3_女性 += 1
                        Case "要介護４"
                            c集計データ_日誌用.実人数_要介護4_女性 += 1
                        Case "要介護５"
                            c集計データ_日誌用.実人数_要介護5_女性 += 1
                    End Select

                End If
            End If
        Next

        ' New Integer(13) holds 14 values, indexes 0 to 13, in the same order as aTxtBox, so index
        ' i fills box i.
        values = New Integer(13) _
                            { _
                                c集計データ_日誌用.実人数_要支援1_男性, _
                                c集計データ_日誌用.実人数_要支援2_男性, _
                                c集計データ_日誌用.実人数_要介護1_男性, _
                                c集計データ_日誌用.実人数_要介護2_男性, _
                                c集計データ_日誌用.実人数_要介護3_男性, _
                                c集計データ_日誌用.実人数_要介護4_男性, _
                                c集計データ_日誌用.実人数_要介護5_男性, _
                                c集計データ_日誌用.実人数_要支援1_女性, _
                                c集計データ_日誌用.実人数_要支援2_女性, _
                                c集計データ_日誌用.実人数_要介護1_女性, _
                                c集計データ_日誌用.実人数_要介護2_女性, _
                                c集計データ_日誌用.実人数_要介護3_女性, _
                                c集計データ_日誌用.実人数_要介護4_女性, _
                                c集計データ_日誌用.実人数_要介護5_女性 _
                            }
        Dim Index As Integer
        For Index = 0 To Me.aTxtBox.Length - 1
            Me.aTxtBox(Index).Text = CType(values(Index), String)
        Next Index


    End Sub

    ''' <summary>
    ''' This class holds tally counts per care level and sex. The tally button fills only the
    ''' fourteen level counters and the user list. The totals, year-month and insurer number are not
    ''' set there.
    ''' </summary>
    Public Class i集計データ_日誌用

        Public 対象年月 As String

        Public サービス種類 As Integer '共同生活関連サービス enum


        Public 保険者番号 As String

        '要支援及び要介護の区分ごとの人数
        Public 実人数_要支援1_男性 As Integer
        Public 実人数_要支援2_男性 As Integer
        Public 実人数_要介護1_男性 As Integer
        Public 実人数_要介護2_男性 As Integer
        Public 実人数_要介護3_男性 As Integer
        Public 実人数_要介護4_男性 As Integer
        Public 実人数_要介護5_男性 As Integer
        Public 実人数_合計_男性 As Integer

        Public 実人数_要支援1_女性 As Integer
        Public 実人数_要支援2_女性 As Integer
        Public 実人数_要介護1_女性 As Integer
        Public 実人数_要介護2_女性 As Integer
        Public 実人数_要介護3_女性 As Integer
        Public 実人数_要介護4_女性 As Integer
        Public 実人数_要介護5_女性 As Integer
        Public 実人数_合計_女性 As Integer

        Public 利用者リスト As List(Of cCashRiyosya)
    End Class

    Public Overrides Sub Data2Screen()
        MyBase.Data2Screen()
        Dim sArr() As String
        ' The base load runs first so 内容.Text holds the stored value. This split runs for every
        ' item, so free text without "/" lands whole in the first box.
        sArr = Split(Me.内容.Text, "/")
        ' Padding to 16 elements keeps short strings from overrunning the 14 boxes. Example: "3/1"
        ' gives boxes 0 and 1 the values 3 and 1, and the rest get Nothing, which shows as empty.
        ReDim Preserve sArr(15)

        Dim Index As Integer
        For Index = 0 To Me.aTxtBox.Length - 1

            Me.aTxtBox(Index).Text = sArr(Index)

        Next Index


    End Sub


    Public Overrides Sub Screen2Data()
        ' Only a tally row rebuilds the content text, as the 14 box texts joined by 13 slashes,
        ' before the base save stores it. Example: boxes 2, 0, and twelve empty boxes give
        ' "2/0////////////".
        Select Case Me.項目.ComboBox1.Text
            Case "集計"
                Dim Index As Integer
                Me.内容.Text = ""
                For Index = 0 To Me.aTxtBox.Length - 1
                    Me.内容.Text &= Me.aTxtBox(Index).Text
                    If Index <> Me.aTxtBox.Length - 1 Then
                        Me.内容.Text &= "/"
                    End If
                Next Index

            Case Else
        End Select
        MyBase.Screen2Data()
    End Sub
End Class

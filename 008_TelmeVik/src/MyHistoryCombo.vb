''' <summary>
''' A user control wrapping ComboBox1 that keeps a per-name history of entered strings in the M_履歴
''' table, keyed by [項目名] and ordered by [登録Seq番号]. Setting _Myヒストリ項目名 (via initControl) or calling
''' _Myデータ読込み loads up to 50 newest values as cComboData items; _Myデータ保存 and the shared
''' saveToDBヒストリー項目 either append a value or give an existing row the next sequence number, making
''' it newest. Shift+Delete removes an entry from the table and the list, raising _MyTextDeleting
''' before the database step and _MyTextDeleted after. mItemName is the shared key for loading,
''' saving and deleting, and mIME_OnOff is reapplied each time the combo gains focus.
''' </summary>
Public Class MyHistoryCombo
    ''' <summary>
    ''' Carries the string being deleted; _MyTextDeleting is raised before SQLキー文字列 is used in the
    ''' delete query, so a handler that changes SQLキー文字列 changes which row is deleted.
    ''' </summary>
    Class EventArgsMyHistoryCombo
        Inherits System.EventArgs
        ''' <summary>
        ''' Deletingイベントにおける呼び出し元からの返却値（対象文字列）
        ''' </summary>
        Public 対象_文字列 As String
        ''' <summary>
        ''' Deletingイベントにおける呼び出し元からの返却値（SQLデータキー文字列）
        ''' </summary>
        Public SQLキー文字列 As String
    End Class

    ''' <summary>
    ''' Raised from every ComboBox1.TextChanged, with the inner ComboBox as sender rather than this
    ''' control.
    ''' </summary>
    Public Event _MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' コンボの選択が完了した時（値を変更した時）にトリガーされる
    ''' </summary>
    Public Event _MySelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' 文字列の削除が行われた時（値を変更した時）にトリガーされる
    ''' </summary>
    Public Event _MyTextDeleting(ByVal sender As Object, ByVal e As EventArgsMyHistoryCombo)
    ''' <summary>
    ''' 文字列の削除が正常に完了した時（値を削除した時）にトリガーされる
    ''' </summary>
    Public Event _MyTextDeleted(ByVal sender As Object, ByVal e As EventArgsMyHistoryCombo)

    ''' <summary>
    ''' History key used by initControl, _Myデータ読込み, _Myデータ保存 and the Shift+Delete handler.
    ''' </summary>
    Private mItemName As String
    ''' <summary>
    ''' Remembered IME setting, reapplied through the property setter each time ComboBox1 gains
    ''' focus.
    ''' </summary>
    Private mIME_OnOff As Boolean
    Private mToolTipText As String
    ''' <summary>
    ''' Last tooltip text passed to showToolTip, so repeated MouseEnter calls with the same text do
    ''' nothing.
    ''' </summary>
    Private oldToolTip As String = ""

    ''' <summary>
    ''' マウスが乗った時に表示するツールチップ文字列。
    ''' </summary>
    Public Property _Myツールチップ() As String
        Get
            Return mToolTipText
        End Get
        Set(ByVal value As String)
            ' Nothing and "" are ignored, so once set the tooltip text cannot be cleared through
            ' this property.
            If value Is Nothing Then Return
            If value = "" Then Return
            mToolTipText = value
        End Set
    End Property

    ''' <summary>
    ''' A non-empty value registers the text with long delays and shows _Myツールチップ for 5000 ms; an
    ''' empty value hides it and resets oldToolTip so the next MouseEnter shows it again.
    ''' </summary>
    Private Sub showToolTip(value As String)
        If oldToolTip = value Then Return
        oldToolTip = value
        If value <> "" Then
            ToolTip1.AutomaticDelay = 500000
            ToolTip1.AutoPopDelay = 50000000

            ToolTip1.SetToolTip(ComboBox1, value)
            ToolTip1.Show(_Myツールチップ, ComboBox1, 5000)
        Else
            ToolTip1.AutomaticDelay = 0
            ToolTip1.Hide(ComboBox1)
            oldToolTip = ""
        End If
    End Sub

    Private Sub ComboBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseEnter
        ' While no tooltip was ever set, mToolTipText is Nothing, which VB compares equal to "",
        ' so nothing is shown.
        If "" <> _Myツールチップ Then showToolTip(_Myツールチップ)
    End Sub

    Private Sub ComboBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseLeave
        showToolTip("")
    End Sub

    ''' <summary>
    ''' 設定されていれば項目名のヒストリを表示する。
    ''' </summary>
    Public Property _Myヒストリ項目名() As String
        Get
            Return mItemName
        End Get
        Set(ByVal Value As String)
            ' Assigning the same name again skips the reload; in design mode the name is only
            ' stored, and assigning Nothing stores it without touching the list.
            If mItemName IsNot Nothing AndAlso mItemName = Value Then Return 'ヒストリー項目に変更がない
            mItemName = Value
            If fc._Isデザインモード() Then Return
            If Value IsNot Nothing Then Call initControl()
        End Set
    End Property

    ''' <summary>
    ''' IMEの初期状態を設定する
    ''' </summary>
    Public Property _Myかな漢字モード() As Boolean
        Set(ByVal value As Boolean)
            mIME_OnOff = value
            ' The half-width katakana flag is read at the moment of assignment; GotFocus reassigns
            ' mIME_OnOff, so a later change to the flag takes effect on the next focus.
            If value Then
                If _Myかな漢字モード_半角カタカナ固定 Then
                    Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
                Else
                    Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.On
                End If
            Else
                Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Off
            End If
        End Set
        Get
            Return mIME_OnOff
        End Get
    End Property

    Public Property _Myかな漢字モード_半角カタカナ固定() As Boolean

    ''' <summary>
    ''' データベースに保存されている履歴をコンボボックスに追加する
    ''' </summary>
    Public Function _Myデータ読込み(Optional ByVal itemName As String = "") As String()
        ' An empty argument reuses the stored name; a non-empty one replaces mItemName directly,
        ' so initControl is not run a second time.
        If itemName = "" Then
            itemName = mItemName
        Else
            mItemName = itemName
        End If
        Dim hd() As String = Loadヒストリ項目ToArray(itemName)
        Me.ComboBox1.BeginUpdate()
        Me.ComboBox1.Items.Clear()
        Dim ci As cComboData
        For Each と As String In hd
            ' Each value serves as both key and display text, which the Shift+Delete handler and
            ' the setter of _Myデータ取得または設定 rely on.
            ci = New cComboData(と, と)
            Me.ComboBox1.Items.Add(ci)
        Next
        Me.ComboBox1.EndUpdate()
        Return hd
    End Function

    Public Shared Function Loadヒストリ項目ToArray(itemName As String) As String()
        Dim ado As cAdo
        ' Starts as a zero-length array, so a name with no rows returns an empty array rather than
        ' Nothing.
        Dim hd(-1) As String
        ado = fc.AdoObj_Seq
        ' Newest first, at most 50 rows; apostrophes in the name are doubled to stay inside the
        ' SQL literal.
        ado.GetRs(String.Format("Select TOP 50 * From [{0}] {1} [項目名] = '{2}' Order By [登録Seq番号] Desc", "M_履歴", mAdo.AdoMakeSqlWhere("", False), Replace(itemName, "'", "''")))
        Do Until ado.EOF
            ' Values here are read with GetDecodeString, whereas initControl reads them with
            ' GetString.
            Dim v As String = ado.GetDecodeString("値")
            ReDim Preserve hd(UBound(hd) + 1)
            hd(UBound(hd)) = v
            ado.MoveNext()
        Loop
        Return hd
    End Function

    ''' <summary>
    ''' Stringハッシュテーブルを初期値としてコンボのデータセットをオーバーライドする
    ''' </summary>
    ''' <param name="hd">Dim hd() As String = Loadヒストリ項目ToArray(患者項目ヒストリ)</param>
    Public Sub _Myデータリスト作成(ByVal hd() As String)
        ' Replaces the list from the caller's array without reading the database or changing
        ' mItemName.
        Me.ComboBox1.BeginUpdate()
        Me.ComboBox1.Items.Clear()
        Dim ci As cComboData
        For Each と As String In hd
            ci = New cComboData(と, と)
            Me.ComboBox1.Items.Add(ci)
        Next
        Me.ComboBox1.EndUpdate()
    End Sub

    Public Sub _Myヒストリデータの追加(ByVal hd() As String, Optional ByVal is先頭へ追加 As Boolean = True)
        Dim al As New List(Of String)
        Dim bl As Boolean

        ' A value is kept only if no current item has the same 内部キー; values repeated inside hd
        ' itself are not checked against each other.
        For Each v As String In hd
            bl = False
            For Each i As cComboData In Me.ComboBox1.Items
                If v = i.内部キー Then
                    bl = True
                    Exit For
                End If
            Next
            If bl = False Then al.Add(v)
        Next
        If 0 = al.Count Then Return
        Dim c As cComboData
        Me.ComboBox1.BeginUpdate()
        If is先頭へ追加 = True Then
            Dim i As Integer = 0
            For Each v As String In al
                c = New cComboData(v, v)
                ' The insertion index advances, so the new values keep their order at the top:
                ' items [x] plus hd [a, b] give [a, b, x].
                Me.ComboBox1.Items.Insert(i, c)
                i += 1
            Next
        Else
            For Each v As String In al
                c = New cComboData(v, v)
                Me.ComboBox1.Items.Add(c)
            Next
        End If
        Me.ComboBox1.EndUpdate()

    End Sub

    ''' <summary>コンボの現在値を取り出す</summary>
    Public Property _Myデータ取得または設定() As String
        Get
            ' Returns the text before the first tab: "abc" & vbTab & "def" gives "abc"; empty text
            ' gives "" because Split returns one empty element.
            Dim s() As String = Split(Me.ComboBox1.Text, vbTab)
            Return s(0)
        End Get
        Set(ByVal value As String)
            If value Is Nothing OrElse "" = value Then
                Me.ComboBox1.Text = ""
                Me.ComboBox1.SelectedIndex = -1
                Return
            End If
            Dim t As String
            ' Selects the first item whose key (cComboData) or text (String) equals value exactly.
            For i As Integer = 0 To Me.ComboBox1.Items.Count - 1
                t = ""
                If TypeOf (Me.ComboBox1.Items(i)) Is cComboData Then
                    t = CType(Me.ComboBox1.Items(i), cComboData).内部キー
                ElseIf TypeOf (Me.ComboBox1.Items(i)) Is String Then
                    t = CStr(Me.ComboBox1.Items(i))
                End If
                If value = t Then
                    Me.ComboBox1.SelectedIndex = i
                    Return
                End If
            Next i
            Me.ComboBox1.Text = value '読込に存在しないヒストリー文字列が設定された場合の処置（２０１０代継続治療）
        End Set
    End Property

    ''' <summary>
    '''  表示値の保存  value を省略するとコンボの表示値が保存される
    ''' </summary>
    Public Sub _Myデータ保存(Optional ByVal value As String = "")
        ' Also returns when the name is Nothing, because VB treats Nothing as equal to "".
        If "" = Me._Myヒストリ項目名 Then Return
        If "" = value Then value = Me.ComboBox1.Text
        saveToDBヒストリー項目(Me._Myヒストリ項目名, value)
    End Sub

    ''' <summary>
    ''' Example: rows A (seq 3) and B (seq 5). Saving B returns at once because B is newest; saving
    ''' A sets max to 6 and moves A to seq 6; saving C appends C with seq 6.
    ''' </summary>
    Public Shared Sub saveToDBヒストリー項目(ByVal itemName As String, ByVal value As String)
        If "" = value Then Return
        Dim ado As cAdo = fc.AdoObj_Upd
        Dim max As Integer '登録済の最大numを取得してnum+1を算出する
        Dim sv As String = ""
        ' The first row of this descending query holds the highest sequence number and the newest
        ' value.
        ado.GetRs_Update("M_履歴", String.Format("[項目名] = '{0}' Order By [登録seq番号] Desc", Replace(itemName, "'", "''")))
        If ado.EOF Then
            'Max取得　準備
            max = 0
        Else
            max = mAdo.Null2Int(ado.GetInt("登録seq番号"))
            If ado.GetString("値") = value Then  'コンボ選択値が履歴の最右値（登録seq番号の最大値）でないかどうか
                Return 'コンボ選択値が履歴の最右値（登録seq番号の最大値）ならば戻る（何もしない）
            End If
        End If
        max += 1 'Max+1 数値求める

        ' Wildcards in value are escaped for LIKE, and the case-, kana- and width-sensitive
        ' collation narrows matches; the loop below still requires exact equality.
        ado.GetRs_Update("M_履歴", String.Format(" [項目名] = '{0}' And [値] Like '{1}' COLLATE Japanese_CS_AS_KS_WS", Replace(itemName, "'", "''"), fc.s文字関係.EncodeChar(fc.s文字関係.Replace_Like文_WildCard(value), True)))
        Dim bl As Boolean = True
        If ado.EOF Then
            bl = True
        Else
            Do Until ado.EOF
                If value = ado.GetString("値") Then
                    bl = False
                    Exit Do
                End If
                ado.MoveNext()
            Loop
        End If

        ' When no exact match exists, ado is at EOF, so a new row is appended; otherwise the
        ' matched row is kept and only its sequence number is raised.
        If bl Then
            ado.Append()
            ado.SetString("項目名", itemName)
            ado.SetString("値", value)
        End If
        ado.SetInt("登録seq番号", max)
        ado.Update()
    End Sub

    Public Property _MyMax漢字文字数() As Integer
        Get
            Return Me.ComboBox1.MaxLength
        End Get
        Set(ByVal value As Integer)
            ' Zero or negative lengths are ignored, leaving the previous MaxLength.
            If value > 0 Then Me.ComboBox1.MaxLength = value
        End Set
    End Property
    Public WriteOnly Property MaxLength() As Integer
        Set(ByVal value As Integer)
            If value > 0 Then Me.ComboBox1.MaxLength = value
        End Set
    End Property
    Public Sub New()
        InitializeComponent()
        'コンポジト抜き
        Me.Width = ComboBox1.Width
        Me.Height = ComboBox1.Height
    End Sub

    ''' <summary>
    ''' Runs the same 50-row query as Loadヒストリ項目ToArray against the current _Myヒストリ項目名 and replaces
    ''' all items with the results.
    ''' </summary>
    Private Sub initControl()
        Dim ado As cAdo = fc.AdoObj_Seq
        Dim c As cComboData
        Dim sql As String = String.Format("Select Top 50 * From [{0}] {1} [項目名] = '{2}' Order By [登録Seq番号] Desc", "M_履歴", mAdo.AdoMakeSqlWhere("", False), Replace(Me._Myヒストリ項目名, "'", "''"))
        ado.GetRs(sql)
        Me.ComboBox1.Items.Clear()
        Me.ComboBox1.BeginUpdate()
        Do Until ado.EOF
            c = New cComboData(ado.GetString("値"), ado.GetString("値"))
            Me.ComboBox1.Items.Add(c)
            ado.MoveNext()
        Loop
        Me.ComboBox1.EndUpdate()
    End Sub

#Region "NOT_USE"

    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)

#End Region

    Private Sub ComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Click
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub ComboBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.GotFocus
        ' Runs the property setter so the ImeMode is set again from the stored flag.
        _Myかな漢字モード = mIME_OnOff
    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        If e.KeyCode = Keys.Delete AndAlso My.Computer.Keyboard.ShiftKeyDown Then 'shift+Delとは履歴削除
            e.SuppressKeyPress = True '入力文字を消させない
            '①コンボから消されようとしている文字列を取得する
            Dim vOld As cComboData = CType(Me.ComboBox1.SelectedItem, cComboData)
            Dim vNew As String
            ' With nothing selected, falls back to the first item whose display text equals the
            ' typed text.
            If vOld Is Nothing AndAlso "" <> Me.ComboBox1.Text Then
                For Each c As cComboData In Me.ComboBox1.Items
                    If c.ToString = Me.ComboBox1.Text Then
                        vOld = c
                        Exit For
                    End If
                Next
            End If

            ' Nothing is deleted and no event is raised when no item matches or the user answers
            ' No.
            If vOld Is Nothing OrElse vOld.ToString = "" Then Return
            vNew = vOld.ToString
            '②確認メッセージを表示する
            If MsgBox("このキーワード[ " & vNew & " ]を削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return

            Dim ev As New EventArgsMyHistoryCombo
            If vOld IsNot Nothing Then
                ev.対象_文字列 = vNew
                ev.SQLキー文字列 = vOld.内部キー
                RaiseEvent _MyTextDeleting(Me, ev) 'Deletingイベント
                '③データベースからユーザー指定のデータを取り出す 
                Dim ado As cAdo = fc.AdoObj_Upd
                ado.GetRs_Update("M_履歴", String.Format(" [項目名] = '{0}' And [値] Like '{1}' COLLATE Japanese_CS_AS_KS_WS", Replace(_Myヒストリ項目名, "'", "''"), fc.s文字関係.EncodeChar(fc.s文字関係.Replace_Like文_WildCard(ev.SQLキー文字列), True)))
                If ado.EOF = False Then
                    ' Only the first row the query returns is deleted.
                    ado.Delete()
                    ado.Update()
                End If
                ' Items built by this control use the same string as key and display text, so for
                ' them the combo is cleared before the item is removed.
                If vOld.内部キー = vNew Then
                    _Myデータ取得または設定 = "" 'コンボに表示されいる値ならば、クリアする。
                End If
                Me.ComboBox1.Items.Remove(vOld) '④コンボから選択された要素を除去する。
            End If

            RaiseEvent _MyTextDeleted(Me, ev) 'Deletedイベント

        End If

    End Sub

    Private Sub ComboBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.LostFocus
        For Each ci As cComboData In ComboBox1.Items
            If ci.ToString = ComboBox1.Text Then
                Return '入れようとしている値がリストに存在する
            End If
        Next
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        ' Suppressed while ComboBox1 is hidden; the inner ComboBox is passed as sender.
        If ComboBox1.Visible Then
            RaiseEvent _MySelectedValueChanged(sender, e)
        End If
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        RaiseEvent _MyTextChanged(sender, e)
    End Sub

    Private Sub ComboBox1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Validated
        For Each ci As cComboData In ComboBox1.Items
            If ci.ToString = ComboBox1.Text Then
                Return '入れようとしている値がリストに存在する
            End If
        Next
    End Sub

    Private Sub MyHistoryCombo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Gives the inner ComboBox the background colour of the hosting control.
        Me.ComboBox1.BackColor = Me.BackColor

    End Sub


End Class

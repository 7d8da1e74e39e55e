''' <summary>
''' Wraps ComboBox1 with a per-item-name history of entered values kept in the M_履歴 table, listed
''' newest first by descending 登録Seq番号. The item name can be set through the property only once,
''' while it is still Nothing, and outside design mode that first set loads the list through
''' initControl; _Myデータ読込み can also change the name, then clears the list and reloads it with
''' decoded values. Saving does nothing for an empty value or one equal to the newest row. Otherwise
''' it gives the value the newest sequence plus one, reusing the row that already holds that value
''' or appending a new one. Each visible selection change raises _MySelectedValueChanged and then
''' saves, while the Delete key, after a Yes/No prompt, removes the selected value from the table
''' and the list.
''' </summary>
Public Class MyHistoryCombo

#Region "Myプロパティー"

    Public Event _MySelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

#End Region

#Region "Myプロパティー変数"
    Dim mItemName As String
    Dim mIME_OnOff As Boolean


#End Region
#Region "Myプロパティー関数"

    ''' <summary>
    ''' ヒストリ項目名称 設定属性（他まとめ)
    ''' </summary>
    Public Property _Myヒストリ項目名() As String
        Get
            Return mItemName
        End Get
        Set(ByVal Value As String)
            If mItemName Is Nothing Then
                mItemName = Value
                If _Isデザインモード() Then Exit Property
                If Not Value Is Nothing Then initControl()
            End If
        End Set
    End Property

    Public Property _Myかな漢字モード() As Boolean
        Get
            Return mIME_OnOff
        End Get
        Set(ByVal Value As Boolean)
            mIME_OnOff = Value
            If Value Then
                Me.ComboBox1.ImeMode = Windows.Forms.ImeMode.On
            Else
                Me.ComboBox1.ImeMode = Windows.Forms.ImeMode.Off
            End If
        End Set
    End Property
#End Region
#Region "Myプロパティーサブルーチン"
    ''' <summary>
    ''' [_Myデータ読込み]
    ''' </summary>
    Public Sub _Myデータ読込み(Optional ByVal itemName As String = "")
        If itemName <> "" Then
            Me.mItemName = itemName
            If itemName = "預り金_言葉" Then itemName = itemName
        End If
        Me.ComboBox1.Items.Clear()

        Dim Ado As cAdo = AdoObj_Seq


        Ado.GetRs(String.Format("{0} [項目名] = '{1}' Order By [登録Seq番号] Desc", mAdo.AdoMakeSqlSelectAll("M_履歴", "", False), Replace(mItemName, "'", "''")))
        Do While Not Ado.EOF
            Dim decoded As String = Ado.GetDecodeString("値")
            Dim CmbItem As New cComboData(decoded, decoded)
            Me.ComboBox1.Items.Add(CmbItem)
            Ado.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' [Myデータ項目 値]
    ''' </summary>
    Public Property _Myデータ設定() As String
        Get
            Return Me.ComboBox1.Text
        End Get
        Set(ByVal Value As String)

            Me.ComboBox1.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' [Myデータ保存]
    ''' </summary>
    Public Sub _Myデータ保存(Optional ByVal value As String = "")

        If value = "" Then value = Me.ComboBox1.Text
        If value = "" Then
            Exit Sub
        End If

        Dim Ado As cAdo = AdoObj
        Dim mSeq As Integer
        Dim mSQL As String = ""

        'まずは、最後の連番SEQを求める

        Ado.GetRs_Update("M_履歴", "[項目名] = '" & Replace(mItemName, "'", "''") & "' Order By [登録seq番号] Desc")
        If Ado.EOF Then
            mSeq = 0
        Else
            mSeq = Null2Int(Ado.GetInt("登録seq番号"))

            '一番新しい履歴と値が一致するなら、終了
            If Ado.GetString("値") = value Then Exit Sub

        End If

        mSeq = mSeq + 1

        Ado.GetRs_Update("M_履歴", "[項目名] = '" & Replace(mItemName, "'", "''") & "' And [値] = '" & s文字関係.EncodeChar(value, True) & "'")
        If Ado.EOF Then Ado.Append()

        Ado.SetString("項目名", mItemName)
        Ado.SetInt("登録seq番号", mSeq)
        Ado.SetString("値", value)
        Ado.Update()

    End Sub

#End Region
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化処理を追加します。
        Me.Width = Me.ComboBox1.Width
        Me.Height = Me.ComboBox1.Height

    End Sub
    Private Sub initControl()

        Dim Ado As cAdo = AdoObj_Seq
        Dim SQL As String = String.Format("{0} [項目名] = '{1}' Order By [登録Seq番号] Desc", mAdo.AdoMakeSqlSelectAll("M_履歴", "", False), Replace(_Myヒストリ項目名, "'", "''"))
        Dim CmbItem As cComboData

        Ado.GetRs(SQL)

        Me.ComboBox1.BeginUpdate()
        Do While Not Ado.EOF
            CmbItem = New cComboData(Ado.GetString("値"), Ado.GetString("値"))
            Me.ComboBox1.Items.Add(CmbItem)
            Ado.MoveNext()
        Loop
        Me.ComboBox1.EndUpdate()

    End Sub
    Private Sub ComboBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.GotFocus
        Me._Myかな漢字モード = mIME_OnOff
    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.SuppressKeyPress = True
            If Me.ComboBox1.SelectedItem Is Nothing OrElse Me.ComboBox1.SelectedItem.ToString = "" Then Exit Sub
            If MsgBox("このキーワード[ " & Me.ComboBox1.SelectedItem.ToString & " ]を削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If

            Dim Ado As cAdo = AdoObj
            Dim SQL As String = String.Format("Delete From [{0}] {1} [項目名] = '{2}' And [値] = '{3}' ", "M_履歴", mAdo.AdoMakeSqlWhere("", False), Replace(_Myヒストリ項目名, "'", "''"), s文字関係.EncodeChar(Me.ComboBox1.SelectedItem.ToString(), True))

            Ado.ExecCmd(SQL, False)

            Me.ComboBox1.Items.Remove(Me.ComboBox1.SelectedItem)

            Exit Sub
        End If

    End Sub

    Private Sub ComboBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.LostFocus
        For Each xItem As cComboData In Me.ComboBox1.Items
            If xItem.ToString = Me.ComboBox1.Text Then
                Exit Sub
            End If
        Next
        '基本的に存在しないデーターはコンボボックスに追加しない事にする

    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        If Me.ComboBox1.Visible = False Then Exit Sub

        RaiseEvent _MySelectedValueChanged(sender, e)
        _Myデータ保存(Me.ComboBox1.Text)
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged

        RaiseEvent _MyTextChanged(sender, e)
    End Sub

    Private Sub ComboBox1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Validated
        For Each xItem As cComboData In Me.ComboBox1.Items
            If xItem.ToString = Me.ComboBox1.Text Then
                Exit Sub
            End If
        Next
        '基本的に存在しないデーターはコンボボックスに追加しない事にする

    End Sub
End Class

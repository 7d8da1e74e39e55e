Public Class cV4_日常業務吹き出し_メール_送信ボックス
    Inherits c日常業務吹き出し_共通

    Public WithEvents クライアントForm As f吹き出し_簡易メール_送信ボックス

    Public 受信メール_更新キー As String
    Public mData As cデータ_連絡メール

    Dim mIs初期化中 As Boolean = True
    Public Sub New()
        クライアントForm = New f吹き出し_簡易メール_送信ボックス
        With クライアントForm
            .lblサービス種類タイトル.Visible = True
            .lbl受信日時.Text = ""
            .lblタイトル.Text = ""
            .txt内容.Text = ""
        End With
        ' The previous Run.クライアントForm must be saved before it is overwritten, or it is lost.
        SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()

        Dim itemList As List(Of cItemData) = CreateControlList()
        mData = New cデータ_連絡メール(itemList, "T_日常業務_簡易メール情報")
        With mData
        End With
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    '======================
    '==　画面インターフェイス
    '  下に単に呼び出しする。ここは無くても良いが
    '======================
    Public Overrides ReadOnly Property 画面_base背景 As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl姓名 As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン As Button
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl年月日 As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間 As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()

            初期表示処理()
        End With
    End Sub
    Private Sub AddHandler_Sub()
    End Sub
    Private Sub クライアントForm_radio色設定Click(sender As Object, e As EventArgs)
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
    End Sub
    '----------------------
    '--　　初期表示処理()
    '----------------------
    Public Sub 初期表示処理()
        With クライアントForm
            初期表示_共通()

            ' The flag is cleared before InvokeData2Screen, so InvokeScreen2Data does nothing
            ' until the first display.
            mIs初期化中 = False
            '------------
            'データ表示処理（DataToScreen）
            '------------
            InvokeData2Screen()
            If "" = mData.更新キー Then
            Else
            End If

        End With
    End Sub

    '----------------------
    '--  Public Overrides Sub InvokeData2Screen()
    '----------------------
    Public Overrides Sub InvokeData2Screen()
        Dim ado As cAdo
        Dim i送信日時 As Date = Nothing
        Dim i送信者ID As String = ""

        ado = AdoObj_Seq
        Dim itemData As cComboData
        With ado
            ' Single quotes are doubled because the value is spliced into the SQL text.
            .GetRs_SelectAll("T_日常業務_簡易メール情報", "[更新キー] = '" & Replace(利用者一覧リスト付き_ダイアログ_補足情報, "'", "''") & "'", "")
            ' Only the first matching row is read. If no row matches, i送信日時 stays at the Date
            ' default and i送信者ID at "".
            Do While Not (.EOF)
                i送信日時 = .GetDate("送信日時")
                i送信者ID = .GetString("送信者ID")
                Exit Do
            Loop

            クライアントForm.lst送信先.ListClear()
            ' Every row with the same send time and sender belongs to one send, because
            ' dbSendMailProc writes one row per recipient with shared 送信者ID and 送信日時. This lists
            ' all recipients of the message.
            .GetRs_SelectAll("T_日常業務_簡易メール情報", "[送信日時] = '" & d日付関係.西暦YMDHMS(i送信日時) & "' And [送信者ID] = '" & Replace(i送信者ID, "'", "''") & "'", "")
            Do While Not (.EOF)
                ' mData is replaced for every row. After the loop it holds the last recipient's
                ' row, which the header labels below read.
                mData = New cデータ_連絡メール
                mData.LoadData_Ado(ado)

                itemData = New cComboData(mData.受信者名, mData.更新キー)
                ' A null 既読日時 shows as 未読, otherwise 既読.
                itemData._MyAddItem(IIf(mAdo.isNullDate(mData.既読日時), "未読", "既読"), True, System.Drawing.Color.Black, 85)
                クライアントForm.lst送信先.ListAdd(itemData)
                .MoveNext()
            Loop
            クライアントForm.lst送信先.Refresh()

        End With

        With クライアントForm
            .lbl受信日時.Text = d日付関係.__和暦HYYdotMMdotDD_内部用(mData.送信日時) & " " & d日付関係.時間HM(mData.送信日時, False)
            .lblタイトル.Text = s文字関係.Mid_半角文字数指定(mData.タイトル, 30, False)
            .txt内容.Text = mData.内容
        End With

        画面_OK_ボタン.Enabled = True

    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' While initialising, screen values are not copied back into mData.
        If mIs初期化中 Then Return True

        Call MyBase.InvokeScreen2Data()

        With クライアントForm

        End With

        ' InvokeData2Screen always enables the OK button, so after display this returns True.
        Return 画面_OK_ボタン.Enabled
    End Function

    Public Overrides Sub Click_保存ボタン(sender As Object, e As EventArgs)
        利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
Public Class cデータ_連絡メール : Inherits cデータ_基本


    Public タイトル As String
    Public 内容 As String
    Public 送信者ID As String
    Public 送信者名 As String
    Public 送信日時 As DateTime
    Public 同報送信フラグ As Boolean
    '--受信者情報----
    Public 受信者ID As String
    Public 受信者名 As String
    Public グループ名 As String
    Public 既読日時 As DateTime
    Public 表示色 As String


    Public Sub New()
        Me.New(Nothing, "T_日常業務_簡易メール情報")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        If itemList Is Nothing Then
        End If
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function


    Private Shared mPublicFieldList() As Reflection.FieldInfo = New Reflection.FieldInfo() {}
    Public Shared ReadOnly Property MyPublicFieldList As Reflection.FieldInfo()
        Get
            ' The field list is built once, on first use; an empty array has UBound -1. It is
            ' shared by all instances.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = mClassPool.GetClassPool(New cデータ_連絡メール().GetType)
            End If
            Return mPublicFieldList
        End Get
    End Property

    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        ' Each public field maps to the column of the same name. Any type other than Boolean,
        ' DateTime or Int32 is read as a string, so a new public field needs a matching column.
        For Each field As Reflection.FieldInfo In MyPublicFieldList
            Select Case LCase(field.FieldType.Name)
                Case LCase("Boolean")
                    field.SetValue(Me, adoObj.GetBoolean(field.Name))
                Case LCase("DateTime")
                    field.SetValue(Me, adoObj.GetDate(field.Name))
                Case LCase("Int32")
                    field.SetValue(Me, adoObj.GetInt(field.Name))
                Case Else
                    field.SetValue(Me, adoObj.GetString(field.Name))
            End Select
        Next

        更新キー = adoObj.GetString("更新キー")
        内容 = s文字関係.DecodeChar(内容, True)

    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' A new record or an empty key appends a row and assigns a fresh GUID key. Otherwise the
        ' current row is overwritten.
        If (isNew) OrElse ("" = 更新キー) Then
            adoObj.Append()
            更新キー = System.Guid.NewGuid.ToString
            adoObj.SetString("更新キー", 更新キー)
        End If

        ' 内容 is left holding the encoded text, cut to 1000 half-width characters.
        Dim temp = s文字関係.EncodeChar(内容, True)
        内容 = s文字関係.Mid_半角文字数指定(temp, 1000, False)

        For Each field As Reflection.FieldInfo In MyPublicFieldList
            Select Case LCase(field.FieldType.Name)
                Case LCase("Boolean")
                    adoObj.SetBoolean(field.Name, field.GetValue(Me))
                Case LCase("DateTime")
                    adoObj.SetDate(field.Name, field.GetValue(Me))
                Case LCase("Int32")
                    adoObj.SetInt(field.Name, field.GetValue(Me))
                Case Else
                    adoObj.SetString(field.Name, field.GetValue(Me))
            End Select
        Next

        adoObj.Update()
    End Function

End Class
Public Class cデータ_連絡メール_グループ : Inherits cデータ_基本

    Public 有効フラグ As Boolean
    Public グループ名 As String
    Public グループ名_カナ As String
    Public 職員コード As String
    Public 職員名 As String
    Public コメント As String

    Private m職員リスト As List(Of String)

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function



    Public Property 職員リスト() As List(Of String)
        Get
            Return m職員リスト
        End Get

        Set(ByVal Value As List(Of String))
            m職員リスト = Value
        End Set
    End Property


    ''' <summary>
    ''' The two-argument constructor's ModifyList calls run before these three.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_日常業務_簡易メールグループ")

        Call ModifyList("有効フラグ")
        Call ModifyList("グループ名")
        Call ModifyList("コメント")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Call ModifyList("グループ名_カナ")
        Call ModifyList("職員コード")
        Call ModifyList("職員名")

    End Sub

    Private Shared mPublicFieldList() As Reflection.FieldInfo = New Reflection.FieldInfo() {}
    Public Shared ReadOnly Property MyPublicFieldList As Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cデータ_連絡メール_グループ().GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        ' 職員名 comes from the staff cache by 職員コード, not from the table.
        Dim ret As Boolean = adoObj.Load_1レコード(Me, MyPublicFieldList)
        If ret Then
            Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(職員コード)
            職員名 = 職員情報.氏名
        End If
        Return ret
    End Function


    ''' <summary>
    ''' GetFields returns only public fields, so m職員リスト is not copied.
    ''' </summary>
    Public Overridable Sub Clone(ByVal iOrgデータ As cデータ_連絡メール_グループ)
        For Each 項目情報 As Reflection.FieldInfo In MyPublicFieldList
            項目情報.SetValue(Me, 項目情報.GetValue(iOrgデータ))
        Next

        更新キー = iOrgデータ.更新キー
    End Sub

    ''' <summary>
    ''' For example, group "A" and staff "001" give "A_001", one key per group member row.
    ''' </summary>
    Public Function Key() As String
        Return グループ名 & "_" & 職員コード
    End Function

    Public Class cリスト_連絡メール_グループ
        Public グループ名 As String
        Public グループ名_カナ As String
        Public 職員コード_リスト As List(Of String)
        Public 職員氏名_リスト As List(Of String)
        Public コメント As String
    End Class

    Public Shared Function Get連絡メール_グループ_リスト(Optional ByVal adoObj As cAdo = Nothing, Optional ByVal i指定ログインユーザが所属するグループのみ As String = "") As List(Of cリスト_連絡メール_グループ)
        Dim ret As New List(Of cリスト_連絡メール_グループ)
        For Each ado As cAdo In New SelectAll("T_日常業務_簡易メールグループ", "", "[グループ名]", adoObj)
            Dim groupData As New cデータ_連絡メール_グループ
            groupData.LoadData_Ado(ado)

            If groupData.有効フラグ = False Then Continue For

            Dim isFind As Boolean = False
            ' Rows arrive sorted by グループ名, and rows with the same name merge into one entry. コメント
            ' ends up from the last active row, and グループ名_カナ from the first.
            For Each listItem As cリスト_連絡メール_グループ In ret
                If listItem.グループ名 = groupData.グループ名 Then
                    listItem.コメント = groupData.コメント
                    listItem.職員コード_リスト.Add(groupData.職員コード)
                    listItem.職員氏名_リスト.Add(groupData.職員名)
                    isFind = True
                    Exit For
                End If
            Next
            If isFind = False Then
                Dim listItem As New cリスト_連絡メール_グループ
                listItem.グループ名 = groupData.グループ名
                listItem.グループ名_カナ = groupData.グループ名_カナ
                listItem.コメント = groupData.コメント
                listItem.職員コード_リスト = New List(Of String)
                listItem.職員コード_リスト.Add(groupData.職員コード)
                listItem.職員氏名_リスト = New List(Of String)
                listItem.職員氏名_リスト.Add(groupData.職員名)

                ret.Add(listItem)
            End If
        Next

        If "" <> i指定ログインユーザが所属するグループのみ Then
            Dim findCanntu As Boolean
            ' This walks backwards so RemoveAt does not skip the entry after a removed one.
            For i As Integer = ret.Count - 1 To 0 Step -1
                findCanntu = False
                For Each 職員コード_Canntu As String In ret(i).職員コード_リスト
                    If i指定ログインユーザが所属するグループのみ = 職員コード_Canntu Then
                        findCanntu = True
                        Exit For
                    End If
                Next

                If findCanntu = False Then
                    ret.RemoveAt(i)
                End If
            Next

        End If


        Return ret
    End Function
    Public Shared Sub MakeメールグループCombo(ByVal Combo As ComboBox, ByVal iGroupList As List(Of cリスト_連絡メール_グループ), ByVal iSelectedGroup As String, Optional ByVal is先頭に空行あり As Boolean = False)
        Dim selectedItem As cComboData = Nothing
        With Combo.Items
            .Clear()
            If is先頭に空行あり Then
                .Add(New cComboData("", ""))
            End If

            For Each group As cリスト_連絡メール_グループ In iGroupList
                Dim comboItem As New cComboData(group.グループ名, group.グループ名)
                If group.グループ名 = iSelectedGroup Then
                    selectedItem = comboItem
                End If
                .Add(comboItem)
            Next
        End With

        ' With no matching group, the blank first row is selected if present. Otherwise the
        ' selection is left as Clear made it.
        If selectedItem IsNot Nothing Then
            Combo.SelectedItem = selectedItem
        Else
            If is先頭に空行あり Then
                Combo.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' These shared fields carry the arguments into dbSendMailProc, because the delegate passed to
    ''' LockありのDB更新 takes only a cAdo. They must be set before that call.
    ''' </summary>
    Private Shared mグループ As cリスト_連絡メール_グループ
    Private Shared m送信者ID As String
    Private Shared m送信日時 As Date
    Private Shared mタイトル As String
    Private Shared mメール内容 As String
    Public Shared Sub メール_グループ送信(ByVal adoObj As cAdo, ByVal iグループ As cリスト_連絡メール_グループ, ByVal i送信者ID As String, ByVal i送信日時 As Date, ByVal iタイトル As String, ByVal iメール内容 As String)
        mグループ = iグループ
        m送信者ID = i送信者ID
        m送信日時 = i送信日時
        mタイトル = iタイトル
        mメール内容 = iメール内容

        ' Without a caller's cAdo, the send runs inside AdoObj_Upd.LockありのDB更新. Otherwise it runs
        ' on the given object.
        If adoObj Is Nothing Then
            AdoObj_Upd.LockありのDB更新(AddressOf dbSendMailProc)
        Else
            dbSendMailProc(adoObj)
        End If

        mグループ = Nothing
    End Sub


    Private Shared Function dbSendMailProc(ByVal adoObj As cAdo) As Boolean
        adoObj.GetRs_Update("T_日常業務_簡易メール情報", "[更新キー] Is Null")

        For i As Integer = 0 To mグループ.職員コード_リスト.Count - 1
            ' The sender gets no copy of their own message. Staff whose IsYuko is False are
            ' skipped too.
            If m送信者ID = mグループ.職員コード_リスト(i) Then
                Continue For
            End If

            Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(mグループ.職員コード_リスト(i))
            If 職員情報.IsYuko = False Then
                Continue For
            End If

            Dim mailData As New cデータ_連絡メール
            With mailData
                .送信者ID = m送信者ID
                ' All rows of one send share this sender and time, which is what the sent-box
                ' pop-up groups them by.
                .送信日時 = m送信日時
                職員情報 = mCashManager.Get職員情報(m送信者ID)
                .送信者名 = 職員情報.氏名

                .受信者ID = mグループ.職員コード_リスト(i)
                ' The name is taken at the same index as the code, so both group lists must stay
                ' aligned.
                .受信者名 = mグループ.職員氏名_リスト(i)
                .グループ名 = mグループ.グループ名

                .タイトル = mタイトル
                .内容 = mメール内容
                .表示色 = "黒"
                ' isNew True makes each recipient a new row with its own GUID 更新キー.
                .SaveData_Ado(adoObj, True)
            End With
        Next
        Return True
    End Function
End Class

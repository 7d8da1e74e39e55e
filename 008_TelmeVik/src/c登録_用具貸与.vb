' Controls the registration screen for rental welfare equipment. It builds the form, a furigana
' helper on the product-name box and a cデータ_登録_用具貸与 record bound to the form's controls. On start
' it loads the record whose 登録コード matches the selected equipment key, shows it, enables the
' controls and refreshes the side list. IsDataOK checks the fields in a fixed order before a save.
' The product code is required only when the chosen provider is the user's own office. After a
' successful save, the new code becomes the selected key, the list cache is renewed and the screen
' reloads. After a delete, the code is cleared.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class c登録_用具貸与
    Inherits c画面_基本
    Private WithEvents クライアントForm As f登録_福祉用具画面 'クライアント(画面)への参照

    Public Const DB_TBL_NAME As String = "M_登録情報_福祉用具"
    ''' <summary>
    ''' Filter template: {0} is filled with the key passed to InvokeLoadData, e.g. key "000042"
    ''' gives [登録コード] = '000042'.
    ''' </summary>
    Private mFindStr As String = "[登録コード] = '{0}'"
    ''' <summary>
    ''' These fields remember non-empty arguments to InvokeLoadData, but the filter there is built
    ''' from that call's own arguments.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""

    Private mData As cデータ_登録_用具貸与

    Private mViewList() As cCashRiyosya
    Private WithEvents mふりがな As IMEComp.Furigana

    ''' <summary>
    ''' True only while カテゴリ別共通リスト_Clicking runs, so a save that succeeds during a switch to another
    ''' entry skips the screen restart in bc保存成功.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

    ''' <summary>
    ''' Set by the provider-combo handler. When True, IsDataOK requires a product code.
    ''' </summary>
    Private Is自社selected As Boolean = True

    Sub New()
        'クライアント(画面)参照ハンドルを登録
        クライアントForm = New f登録_福祉用具画面
        初期処理前_コントロール非表示()
        ' The helper's Converted event appends each reading to the kana box.
        Me.mふりがな = New IMEComp.Furigana(Me.クライアントForm.txt商品名)
        AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm

        Run.クライアントFormLoadCompeted = True

        Dim controlList As List(Of cItemData) = CreateControlList()
        mData = New cデータ_登録_用具貸与(controlList, DB_TBL_NAME)
    End Sub

#Region " bc初期処理 親クラスの仮想関数          "

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' The filter keeps its default, with the selected equipment key as {0}. An empty key
        ' builds [登録コード] = ''.
        InvokeLoadData(, mFirstCare_共通情報.Selected福祉用具Key)
        InvokeData2Screen()

        初期処理前_コントロール全表示()
        初期状態_コントロール全有効化("" <> mFirstCare_共通情報.Selected福祉用具Key, New Control() {Me.クライアントForm.cmb事業者})
        クライアントForm.My登録情報_その他情報PageButton1.Enabled = True

        Notifyカテゴリ別共通リスト_Refresh()

        '印刷ボタンは使用しない。
        mBtn印刷.Visible = False
    End Sub

    ''' <summary>
    ''' Creating a new entry never copies the current one.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function


    ''' <summary>
    ''' Fills a combo according to its Tag, after the base class has set it up. A tag containing
    ''' 貸与品の種類 gets the thirteen fixed rental kinds, labels paired with internal keys 1001 to 1013.
    ''' A tag containing FK_サービス事業者 gets the providers.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        'Map用
        MyBase.bcInitCombo(combo)
        With combo
            If combo Is Nothing Then Exit Sub
            If combo.Tag Is Nothing Then Exit Sub

            Dim i, i2 As Integer
            Dim tagStr As String = combo.Tag
            Dim name_str As String = combo.Name
            Dim arrData() As String = Nothing
            Dim item As cCashJigyosyo
            Dim jigyosyoName As String

            Dim combo_box As ComboBox = combo

            If InStr(tagStr, "貸与品の種類") > 0 Then
                combo_box.Items.Clear()
                combo_box.Items.Add(New cComboData("1.車いす", "1001"))
                combo_box.Items.Add(New cComboData("2.車いす付属品", "1002"))
                combo_box.Items.Add(New cComboData("3.特殊寝台", "1003"))
                combo_box.Items.Add(New cComboData("4.特殊寝台付属品", "1004"))
                combo_box.Items.Add(New cComboData("5.床ずれ防止用具", "1005"))
                combo_box.Items.Add(New cComboData("6.体位変換器", "1006"))
                combo_box.Items.Add(New cComboData("7.手すり", "1007"))
                combo_box.Items.Add(New cComboData("8.スロープ", "1008"))
                combo_box.Items.Add(New cComboData("9.歩行器", "1009"))
                combo_box.Items.Add(New cComboData("10.歩行補助つえ", "1010"))
                combo_box.Items.Add(New cComboData("11.徘徊感知機器", "1011"))
                combo_box.Items.Add(New cComboData("12.移動用リフト", "1012"))
                combo_box.Items.Add(New cComboData("13.自動排泄処理装置", "1013"))
            End If

            If InStr(tagStr, "FK_サービス事業者") > 0 Then
                combo_box.Items.Clear()
                ' The own office is added first and selected when its key is set, which is what
                ' the New button relies on with index 0.
                If mCashManager.Get自社情報().自己_PK_事業所_17 <> "" Then
                    combo_box.Items.Add _
                        (New cComboData(mCashManager.Get自社情報().自己_事業所番号_17 & " " & _
                            mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().自己_PK_事業所_17).GetKobetuMeisyo(17), _
                         mCashManager.Get自社情報().自己_PK_事業所_17))

                    combo_box.SelectedIndex = 0
                End If
                For Each item In mCashManager.mJigyosyoJoho_V2

                    ' Skips providers with an empty active flag, and skips the own office so it is
                    ' not listed twice.
                    If item.有効フラグ = "" Then Continue For
                    If item.PK_サービス事業者 = mCashManager.Get自社情報().自己_PK_事業所_17 Then Continue For

                    ' Only providers offering service 17 are listed. Each is labelled with its
                    ' office number and its service-17 name, or its general name when that is
                    ' empty.
                    If item.GetTantoService(17) Then
                        If item.KobetuMeisyo(17) <> "" Then
                            jigyosyoName = item.KobetuMeisyo(17)
                        Else
                            jigyosyoName = item.名称
                        End If
                        combo_box.Items.Add(New cComboData(item.事業所番号 & " " & jigyosyoName, item.PK_サービス事業者))
                    End If
                Next
            End If
        End With
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows its message, focuses the field and
    ''' returns False, so later checks are not reached.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        With Me.mData
            If Me.Is自社selected Then
                If .商品コード = "" Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "商品コード")
                    クライアントForm.txt商品コード.Focus()
                    Return False
                End If
            End If

            Dim wData As cデータ_登録_用具貸与 = mCashManager.Get用具貸与情報(.登録コード)

            ' A cached entry with the same code whose non-empty 更新キー differs from this record's
            ' key is reported as a conflict under the cached product name.
            If "" <> wData.更新キー AndAlso wData.更新キー <> .更新キー Then
                PropMsg.Show("8101", MsgBoxStyle.OkOnly, "名称[" & wData.商品名 & "]")
                クライアントForm.txt商品コード.Focus()
                Return False
            End If
            If .価格 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "価格")
                クライアントForm.txt価格.Focus()
                Return False
            End If
            If .商品名_カナ = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "カナ")
                クライアントForm.txt商品名_カナ.Focus()
                Return False
            End If
            If .商品名 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "商品名")
                クライアントForm.txt商品名.Focus()
                Return False
            End If

            ' Only for new records: each cached entry with the same product name asks Yes/No. No
            ' cancels the save, and Yes goes on, possibly asking again for another match.
            If isNew Then
                For Each data As cデータ_登録_用具貸与 In mCashManager.m用具貸与List
                    If data Is Nothing Then Continue For

                    If data.商品名 = .商品名 Then
                        If MsgBox("同じ商品名の用具が他にも存在します。" & vbCr & _
                            "それでも保存しますか？" & vbCr & _
                            vbCr & "　　商品名：" & data.商品名, MsgBoxStyle.YesNo) = MsgBoxResult.No Then

                            Return False
                        End If
                    End If

                Next
            End If

            If .貸与品の種類 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "貸与品の種類")
                クライアントForm.cmb貸与品の種類.Focus()
                Return False
            End If

            If .FK_サービス事業者 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "提供事業者")
                クライアントForm.cmb事業者.Focus()
                Return False
            End If

            ' Compares the character count with ByteLengthFromString. Any difference is rejected
            ' as input that is not half-width, while e.g. "AB12" gives equal counts and passes.
            If Len(.商品コード) <> fc.s文字関係.ByteLengthFromString(.商品コード) Then
                MsgBox("「商品コード」は半角で入力してください。")
                クライアントForm.txt商品コード.Focus()
                Return False
            End If

        End With

        Return True
    End Function

#End Region
    ''' <summary>
    ''' Keeps the side list in step with the form: normal display while it is visible, hidden
    ''' otherwise, and nothing if the form is gone.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
            AddHandler .cmb事業者.SelectedIndexChanged, AddressOf クライアントForm_cmb事業者_selectchanged
        End With
    End Sub


#Region " 共通関数                              "

    ''' <summary>
    ''' After the base clear, the side list is unselected and the provider combo can be chosen
    ''' again.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()

        Notifyカテゴリ別共通リスト_非選択状態()

        クライアントForm.cmb事業者.Enabled = True

    End Function
    ''' <summary>
    ''' Non-empty arguments overwrite the stored filter, keys and order. The filter is then
    ''' formatted with the passed keys and handed to the record's LoadData.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", _
                        Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", _
                        Optional ByVal orderStr As String = "")
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr
        mData.LoadData("", _
            String.Format(mFindStr, key1, key2, key3, key4), _
            "")
    End Sub

    ''' <summary>
    ''' The provider can be changed only while the record has none, as on a new or cleared entry.
    ''' Once set it stays locked.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        クライアントForm.cmb事業者.Enabled = "" = mData.FK_サービス事業者
    End Sub

    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Click_保存ボタン(sender, e)
    End Sub

    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Click_新規ボタン(sender, e)

        ' Picks the first combo item, which is the own office when it was added first.
        If mCashManager.Get自社情報().自己_事業所番号_17 <> "" Then
            クライアントForm.cmb事業者.SelectedIndex = 0
        End If
    End Sub

    Public Overrides Sub bc保存成功()
        With mData
            If mIs画面切替え直前 = False Then
                '通常の保存成功後の処理
                クライアントForm_Myプログラム開始()
            Else
                Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
            End If
        End With
    End Sub
    ''' <summary>
    ''' On success the code set during the locked save becomes the selected key, the rental list
    ''' cache is renewed and the screen restarts on the saved entry.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim bSaveOK As Boolean = MyBase.InvokeSaveData(isNew)
        If bSaveOK Then
            mFirstCare_共通情報.Selected福祉用具Key = mData.登録コード
            m用具貸与リスト.RenewCashAnd用具貸与List(False)
            クライアントForm_Myプログラム開始()
        End If
        Return bSaveOK
    End Function
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim bDeleteOK As Boolean = MyBase.InvokeDeleteData()
        ' Clears the code so the deleted entry is no longer the current one, and unselects it in
        ' the list.
        If bDeleteOK Then
            mData.登録コード = ""
            m用具貸与リスト.UnSelect用具貸与List()
        End If

        Return bDeleteOK
    End Function

    ''' <summary>
    ''' IME readings of the product name are appended, not replacing text already in the kana box.
    ''' </summary>
    Private Sub mふりがな_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles mふりがな.Converted

        クライアントForm.txt商品名_カナ.Text &= e.FuriganaString

    End Sub

#End Region

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()        '１－２－２
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' The base click handling runs only when the move goes to another screen, with the switching
    ''' flag raised around it.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)         ' From btnLeftPane.Click
        mIs画面切替え直前 = True
        If Me.Is他の画面へ移ろうとしているとき Then

            Call MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        End If
        mIs画面切替え直前 = False
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal 更新キー As String)
        ' An empty key from the list is ignored. Otherwise it becomes the selected equipment key
        ' and the screen reloads that entry.
        If 更新キー = "" Then Exit Sub

        mFirstCare_共通情報.Selected福祉用具Key = 更新キー
        クライアントForm_Myプログラム開始()
    End Sub


    ''' <summary>
    ''' Choosing the own office tints the product-code box light green and makes the code required.
    ''' Any other provider turns the box white and drops that requirement.
    ''' </summary>
    Private Sub クライアントForm_cmb事業者_selectchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If .cmb事業者.SelectedItem IsNot Nothing Then
                If mCashManager.Get自社情報().自己_PK_事業所_17 = CType(.cmb事業者.SelectedItem, cComboData).内部キー Then
                    .txt商品コード.BackColor = Drawing.Color.FromArgb(232, 255, 232)
                    Me.Is自社selected = True
                Else
                    .txt商品コード.BackColor = Drawing.Color.White
                    Me.Is自社selected = False
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' When the options dialog returns OK, the print data is reset to a new list and a landscape
    ''' preview titled 用具貸与情報一覧 is shown over indexes 0 to its last. The dialog is disposed in every
    ''' case.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean
        Dim dlg As Dlg印刷_用具貸与情報 = New Dlg印刷_用具貸与情報
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            Dim dlg2 As New c印刷プレビュー(en.印刷_方向.よこ, "用具貸与情報一覧")
            dlg2.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
            dlg.Close()
        End If
        dlg.Dispose()
    End Function
    ''' <summary>
    ''' This screen's side list is the welfare-equipment rental list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.福祉用具貸与リスト
    End Function

End Class

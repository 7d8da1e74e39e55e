''' <summary>
''' Dialog that collects print conditions for users' caution notes and produces a print preview. The
''' constructor fills the user, staff and category combos from cached master data and preselects
''' them from the shared selected-user key. The user combo's change handler keeps SelectPK_Key
''' current, and the OK handler reads it. On OK, the code either loads rows from T_利用者情報_注意事項 (list
''' tab) or filters the caller-supplied PrintData, then picks one of three print routines and shows
''' the preview.
''' </summary>
Public Class Dlg印刷_利用者注意事項
    Public PrintData As cデータ_利用者_注意事項
    ''' <summary>
    ''' Holds the selected user's key, or "すべて" for all users; it stays empty until the user combo
    ''' reports a selection.
    ''' </summary>
    Private SelectPK_Key As String = ""

    Public Sub New()
        InitializeComponent()

        '枠外作成年月日
        Me.txtWakugaiInsatuBi._My日付 = Now

        Dim found As Boolean
        With cmb利用者リスト
            .Items.Clear()
            .Items.Add(New cComboData("利用者全員", "すべて"))
            Dim cur As cCashRiyosya
            For Each cur In mCashManager.mRiyosya
                If cur IsNot Nothing AndAlso cur.IsYuko Then
                    .Items.Add(New cComboData(cur.simei, cur.PK_Key))
                End If
            Next
            ' idx tracks the position of each item, with "すべて" at 0, so the matching user's index
            ' can be selected directly.
            Dim idx As Integer = 0
            Dim curCombo As cComboData
            Dim curItem As cComboData
            For Each curCombo In .Items
                curItem = curCombo
                If curItem.内部キー = mFirstCare_共通情報.Selected利用者Key Then
                    mFirstCare_共通情報.Selected利用者Key = curItem.内部キー
                    cmb利用者リスト.SelectedIndex = idx
                    found = True
                    Exit For
                End If
                curItem = Nothing
                idx += 1
            Next
            If found = False Then
                .SelectedIndex = -1
            End If

            ' On the user-list tab the selection is forced to "すべて" even if a user matched above.
            If MinorNo = en.タブシート_番号.利用者情報_一覧 Then
                .SelectedIndex = 0
            End If
            ' The user can't be changed here; the selection always comes from the calling screen.
            .Enabled = False

        End With

        '担当者
        Dim cur2 As cデータ_ログイン
        With cmb担当者
            .Items.Clear()
            .Items.Add(New cComboData("すべて", "すべて"))
            For Each cur2 In mCashManager.mSyokuinJoho
                If cur2 IsNot Nothing AndAlso cur2.IsYuko Then
                    .Items.Add(New cComboData(cur2.Sei + " " + cur2.Mei, cur2.SyokuinCode))
                End If
            Next
        End With

        Dim curCombo2 As cComboData
        For Each curCombo2 In cmb担当者.Items
            ' For all users, the staff default is the logged-in user. For a single user, it is
            ' that user's assigned staff, and the combo is then locked.
            If cmb利用者リスト.SelectedIndex = 0 Then
                If curCombo2.内部キー = PropRes.LoginUserId Then
                    cmb担当者.SelectedItem = curCombo2
                End If
            Else
                If curCombo2.内部キー = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).TantosyaId Then
                    cmb担当者.SelectedItem = curCombo2
                    cmb担当者.Enabled = False
                End If
            End If
        Next
        ' If nothing matched, fall back to "すべて" (index 0).
        If cmb担当者.SelectedIndex = -1 Then
            cmb担当者.SelectedIndex = 0
        End If

        '分類
        Dim cur3 As cComboData
        With cmb分類
            .Items.Clear()
            .Items.Add(New cComboData("すべて", "すべて"))
            Dim hisCombo As New MyHistoryCombo
            ' Category choices come from the history list stored under "注意事項（分類）".
            hisCombo._Myデータ読込み("注意事項（分類）")
            For Each cur3 In hisCombo.ComboBox1.Items
                .Items.Add(cur3)
            Next
            .SelectedIndex = 0
        End With

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        '印刷用データリスト生成
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Dim reportID = New c印刷プレビュー(en.印刷_方向.たて, "注意事項")

        '利用者
        Dim sWhereRiyosya As String = ""
        If SelectPK_Key <> "すべて" Then
            ' Single quotes are doubled for the SQL literal, e.g. a key a'b becomes 'a''b'.
            sWhereRiyosya = String.Format("[FK_利用者] = '{0}'", Replace(SelectPK_Key, "'", "''"))
        Else
            ' "All users" means any row with a user foreign key.
            sWhereRiyosya = "[FK_利用者] is not null "
        End If

        '分類
        Dim curCombo As cComboData = TryCast(cmb分類.SelectedItem, cComboData)
        Dim sWhere分類 As String = ""
        If curCombo.内部キー <> "すべて" Then
            ' This clause starts with "And" because it is appended directly after the user clause.
            sWhere分類 = String.Format("And [分類] = '{0}'", Replace(curCombo.内部キー, "'", "''"))
        Else
            sWhere分類 = ""
        End If

        'データ取得
        Dim data As New cデータ_利用者_注意事項
        If MinorNo = en.タブシート_番号.利用者情報_一覧 Then
            ' Rows are loaded newest first, by descending Seq番号.
            data.LoadInf("T_利用者情報_注意事項", sWhereRiyosya + sWhere分類, "Order by [Seq番号] desc")
        Else
            '経過記録等への反映の場合は、データロードではなく既に抽出したデータをセット
            data.詳細行リスト = New List(Of c記録系_基本)
            ' Here only the category filter is applied, to rows the caller already extracted into
            ' PrintData.
            For Each temp As c記録系_基本 In PrintData.詳細行リスト
                If curCombo.内部キー = "すべて" Then
                    '全て
                    data.詳細行リスト.Add(temp)
                Else
                    '指定分類に一致
                    If temp.分類 = curCombo.内部キー Then
                        data.詳細行リスト.Add(temp)
                    End If
                End If
            Next
        End If
        data.利用者氏名 = mCashManager.Get利用者情報(SelectPK_Key).simei

        '登録者
        Dim curCombo2 As cComboData = TryCast(cmb担当者.SelectedItem, cComboData)
        Dim sWhere担当者 As String = ""
        If curCombo2.内部キー <> "すべて" Then
            ' The staff filter is not added to SQL; it is passed on the data object for the print
            ' routine to use.
            data.指定_担当者ID = curCombo2.内部キー
        Else
            '全て
            data.指定_担当者ID = ""
        End If

        data.分類名 = curCombo.内部キー

        '枠外作成年月日
        data.作成年月日 = txtWakugaiInsatuBi._My日付

        ' With no rows, a message is shown and the dialog stays open so the conditions can be
        ' changed.
        If data.詳細行リスト.Count > 0 Then
            '印刷用データリスト生成
            If SelectPK_Key = "すべて" Then
                If sWhere分類 = "" Then
                    data.Print注意事項(1, PrintDataListOfList, True, False)
                Else
                    data.Print注意事項_すべてかつ分類指定(1, PrintDataListOfList, True, True)
                End If
            Else
                data.Print注意事項(1, PrintDataListOfList, False, False)
            End If

            ' The preview covers pages 0 through the last generated page list.
            reportID.Show(0, PrintDataListOfList.Count - 1)
            Me.Close()
        Else
            MsgBox("印刷データがありません。" + vbCrLf + "※印刷条件を確認してください。")
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cmb利用者リスト_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb利用者リスト.SelectedValueChanged
        Dim curItem As cComboData = TryCast(cmb利用者リスト.SelectedItem, cComboData)
        ' TryCast gives Nothing when the selection is cleared (index -1), and the previous key is
        ' then kept.
        If curItem IsNot Nothing Then
            SelectPK_Key = curItem.内部キー
        End If
    End Sub

End Class

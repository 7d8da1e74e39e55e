' Registers a new care recipient once the user confirms. It first picks the data the new record
' will hang on and stores it in fields: the provider for service type 43, a staff member assigned
' to type 43, and the first non-provisional insurer. It then sets flags for a missing uninsured
' standalone service and missing day-care meal entries. The insert runs through a locked database
' update, follow-up processing runs only if that succeeds, and the new recipient is then selected
' in the list before the dialog closes with OK.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox49 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox48 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox50 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox43 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox53 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox52 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox51 As System.Windows.Forms.CheckBox
    Friend WithEvents btnトータルテストデータ複写 As System.Windows.Forms.Button
    Friend WithEvents lbl実績開始年月 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkテーブル名称1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkトータルテスト年月更新_表示 As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button

    ''' <summary>
    ''' Holds the logged-in user's record if that user is assigned to service 43; otherwise it holds
    ''' the last assigned staff record read.
    ''' </summary>
    Private mデータ_職員 As cデータ_ログイン
    Private mデータ_保険者 As cデータ_保険者
    Private mデータ_事業者 As cCashJigyosyo

    ''' <summary>
    ''' True only while no uninsured row with relation code '1' exists and the user agreed to
    ''' register one.
    ''' </summary>
    Private mIs保険外単独サービス未登録 As Boolean
    Private mIsデイの食費未登録 As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'チェック１：事業所
        If MsgBox("登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            ' Answering No leaves the dialog open and changes nothing.
            Exit Sub
        End If
        '確認１：サービス種類別　自社確認
        Dim w事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(43))
        ' When the key is empty, mデータ_事業者 keeps its earlier value and registration still
        ' continues.
        If "" = w事業所.PK_サービス事業者 Then
            'エラー
        Else
            mデータ_事業者 = w事業所
        End If

        'チェック２：ケアマネ
        Dim isOK As Boolean = False
        For Each w職員_Ado As cAdo In New SelectAll("M_登録情報_職員", , , AdoObj_Seq)
            Dim w職員 As cデータ_ログイン = New cデータ_ログイン
            w職員.LoadData_Ado(w職員_Ado)

            If "" = w職員.GetTantoService(43) Then
                Continue For
            End If

            isOK = True
            mデータ_職員 = w職員
            ' The loop stops only on the logged-in user, so that user wins over any other assigned
            ' staff.
            If PropRes.LoginUserId = mデータ_職員.SyokuinCode Then
                Exit For
            End If
        Next
        If Not isOK Then
            ' On Yes, registration continues even though no staff record was stored.
            If MsgBox("ケアマネジャーが未登録です。登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                MsgBox("登録を中止します。")
                Exit Sub
            End If
        End If

        'チェック３：保険者
        isOK = False
        For Each w保険者 As cデータ_保険者 In mCashManager.mHokensyaJoho
            If Nothing Is w保険者 Then
                Continue For
            End If

            ' Skips insurers whose number equals the provisional prefix, so the first real insurer
            ' is taken.
            If d被保険者証新規作成.Prefix仮保険者番号 = w保険者.保険者番号 Then
                Continue For
            End If

            mデータ_保険者 = w保険者
            isOK = True
            Exit For
        Next
        If Not isOK Then
            ' On Yes, registration continues with mデータ_保険者 not set by this loop.
            If MsgBox("保険者が未登録です。川崎市麻生区(141374)と横浜市都筑区(141184)を登録しますか？？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                MsgBox("登録を中止します。")
                Exit Sub
            End If
        End If

        '保険外単独サービス
        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(99) Then
            mIs保険外単独サービス未登録 = True
            ' Finding any single row is enough to clear the flag, so the loop exits at once.
            For Each w_Ado As cAdo In New SelectAll("M_登録情報_保険外サービス", _
                                                    String.Format("SubString([介護保険サービス種類との関連], 1, 1) = '1'"), , AdoObj_Seq)
                mIs保険外単独サービス未登録 = False
                Exit For
            Next
            ' An authenticated combined-service edition never prompts.
            If Is複合型サービス版_認証済み Then
                mIs保険外単独サービス未登録 = False
            End If
            If mIs保険外単独サービス未登録 Then
                ' No clears the flag, while Yes leaves it True.
                If MsgBox("保険外単独サービスが未登録です。サービス名[単独1]を登録しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    mIs保険外単独サービス未登録 = False
                End If
            End If
        End If

        mIsデイの食費未登録 = True
        ' Only the first checkbox whose text reads 15, 16 or 72 runs the query, whether or not it
        ' is checked, and the Exit For below then ends the scan.
        For Each ctlCheckBox_介護サービス種類 As Control In Me.GroupBox5.Controls
            If TypeOf ctlCheckBox_介護サービス種類 Is CheckBox Then
                Dim cb_1 As CheckBox = TryCast(ctlCheckBox_介護サービス種類, CheckBox)
                If 15 = ToInt(cb_1.Text) OrElse 16 = ToInt(cb_1.Text) OrElse 72 = ToInt(cb_1.Text) Then
                Else
                    Continue For
                End If

                For Each w_Ado As cAdo In New SelectAll("M_登録情報_保険外サービス", _
                                                       String.Format("SubString([介護保険サービス種類との関連], 1, 1) = '2'" _
                                                        & " And ([種類15_通所介護] = '1' Or [種類16_通所リハ] = '1' Or [種類72_地域密着通所介護] = '1')"), , AdoObj_Seq)
                    mIsデイの食費未登録 = False
                    Exit For
                Next
                Exit For
            End If
        Next
        If Is小規模多機能版_認証済み Then
            mIsデイの食費未登録 = False
        End If

        If mIsデイの食費未登録 Then
            mIsデイの食費未登録 = False
        End If

        '利用者テーブル作成
        Dim wAdo As cAdo = AdoObj_Upd
        ' f_Add利用者 runs inside the locked update, and follow-up processing runs only when the
        ' update returns True.
        If wAdo.LockありのDB更新(AddressOf f_Add利用者) Then
            '加算項目のチェック
            s_doデータ登録後の処理(wAdo)
        End If

        ' Selection happens before the refresh, and the category list is then opened for the same
        ' key.
        If "" <> mFK_利用者_新規追加後 Then
            m利用者リスト.s_利用者リスト_行を選択(mFK_利用者_新規追加後)
            m利用者リスト.RefreshRiyosyaList()
            Run.クライアントClass.カテゴリ別共通リスト_Click(mFK_利用者_新規追加後)
        End If

        ' The dialog returns OK even when the update did not succeed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class

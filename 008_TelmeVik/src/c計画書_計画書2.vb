''' <summary>
''' Drives the care plan sheet 2 screen. Its constructor creates the form, wires handlers and starts
''' with an empty plan-1 record in mData. Records for the selected user are listed newest first in
''' the plan-date combo, and each record's sheet-2 detail rows are moved between mData and the
''' detail-row panel in both directions. The selection index is seeded from m計画書1SelectedIndex and
''' written back on every selection. Printing is limited to sheet 2 and its related options.
''' </summary>
Public Class c計画書_計画書2
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Listing, loading and updating all use the plan-1 table; the sheet-2 rows travel inside each
    ''' record as 計画書2_詳細行データ.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_居宅_計画書1"

    WithEvents クライアントForm As f計画書_計画書2

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get

    End Property

    Sub New()
        ' Restores the list position last stored in m計画書1SelectedIndex before the form is built.
        mSelIndex = m計画書1SelectedIndex
        クライアントForm = New f計画書_計画書2
        ' A one-element array, so the page-button control is the only entry in m無視するコントロール.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My居宅_計画書PageButton1
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim items As List(Of cItemData) = Me.CreateControlList
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, items, "")
        ' Gives PropData a non-null record before any list entry is chosen.
        mData = New cデータ_計画書_計画書1
    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' Writes the new index back, so the next screen built starts at the same entry.
        m計画書1SelectedIndex = mSelIndex
    End Sub


    Dim mData As cデータ_計画書_計画書1

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' Text changes in the detail-row panel also go to Event_値変更, like the base-wired controls.
        AddHandler クライアントForm.My詳細行パネル_計画書21.TextChanged, AddressOf Me.Event_値変更
    End Sub

    ''' <summary>オリジナルのコンボ初期化をここで行う</summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
        ' Only combos with a tag get custom items; if a tag holds several keywords, each matching
        ' block clears and refills the combo, so the last match wins.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim tagStr As String = CType(combo.Tag, String)
        Dim key As String = combo.Name
        Dim codeBuf As String() = Nothing


        Dim comboMember As ComboBox = combo
        If InStr(tagStr, "介護区分") > 0 Then
            comboMember.Items.Clear()
            ' A blank entry comes first, then each care level, with value equal to display text.
            comboMember.Items.Add(New cComboData("", ""))
            comboMember.Items.Add(New cComboData("要支援１", "要支援１"))
            comboMember.Items.Add(New cComboData("要支援２", "要支援２"))
            comboMember.Items.Add(New cComboData("経過介護", "経過介護"))
            comboMember.Items.Add(New cComboData("要介護１", "要介護１"))
            comboMember.Items.Add(New cComboData("要介護２", "要介護２"))
            comboMember.Items.Add(New cComboData("要介護３", "要介護３"))
            comboMember.Items.Add(New cComboData("要介護４", "要介護４"))
            comboMember.Items.Add(New cComboData("要介護５", "要介護５"))
        End If
        If InStr(tagStr, "支援事業所_番号") > 0 Then
            comboMember.Items.Clear()
            Dim item As cCashJigyosyo
            For Each item In mCashManager.mJigyosyoJoho_V2
                ' An office is listed only if it is non-null, has a key, offers home-care-support
                ' staff service and has a non-empty 有効フラグ; its individual name is shown and its
                ' office number is the value.
                If (Not item Is Nothing) AndAlso item.PK_サービス事業者 <> "" AndAlso item.GetTantoService(en担当者種別.居宅介護支援事業所の従業者) Then
                    If item.有効フラグ <> "" Then
                        comboMember.Items.Add(New cComboData(item.GetKobetuMeisyo(en担当者種別.居宅介護支援事業所の従業者), item.事業所番号))
                    End If
                End If
            Next
        End If
        If InStr(tagStr, "計画作成者コード") > 0 Then
            comboMember.Items.Clear()

            Dim item As cデータ_ログイン
            For Each item In mCashManager.mSyokuinJoho
                If (Not item Is Nothing) AndAlso item.IsYuko Then
                    ' Only staff whose IsYuko is true are listed, shown as surname, space, given
                    ' name, with the staff code as value.
                    comboMember.Items.Add(New cComboData(item.Sei & " " & item.Mei, item.SyokuinCode))
                End If
            Next
        End If
    End Sub

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender must be this print dialog type, or the cast fails.
        Dim d As Dlg印刷_サービス計画_居宅サービス計画_1_2_3 = CType(sender, Dlg印刷_サービス計画_居宅サービス計画_1_2_3)

        With d
            ' Of the documents, only sheet 2 is checked and enabled; the business-copy, signature
            ' and no-page-break options stay usable.
            .chkサービス計画書1.Checked = False
            .chkサービス計画書2.Checked = True
            .chk週間計画表.Checked = False
            .chk担当者会議.Checked = False
            .chk照会内容.Checked = False
            .chkモニタリング.Checked = False
            .chkサービス計画書1.Enabled = False
            .chkサービス計画書2.Enabled = True
            .chk週間計画表.Enabled = False
            .chk担当者会議.Enabled = False
            .chk照会内容.Enabled = False
            .chkモニタリング.Enabled = False
            .chk計画書1事業者用.Enabled = True
            .chk交付者署名.Enabled = True
            .chk利用者同意署名.Enabled = True
            .chk計画書2改ページしない.Enabled = True
            .chk担当者会議_出席者捺印欄.Enabled = False
            .chkモニタリング記録者.Enabled = False

        End With

    End Sub

    Dim m印刷処理クラス As c印刷_サービス計画_居宅サービス計画_1_2_3


    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Built from the current view list and selection index, landscape orientation, mData and
        ' mData's FK_計画_基準.
        m印刷処理クラス = New c印刷_サービス計画_居宅サービス計画_1_2_3(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, mSelIndex, en.印刷_方向.よこ, mData, mData.FK_計画_基準)

    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property


    ''' <summary>権限による制限（抽象メソッド）</summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        'ユーザー権限による制限
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        'テキストロックはユーザー権限で制限された物を操作しないこと
        With Me.クライアントForm
            ' After the base applies user-permission limits, the print button follows isEnabled.
            .btn印刷.Enabled = isEnabled
        End With
    End Sub


    ''' <summary>基本情報項目以外の画面クリア,デフォルト値設定など（抽象メソッド）</summary>
    Public Overrides Function InvokeClearData() As Boolean
        With Me.クライアントForm
            ' The panel's rows are cleared before the base clear, whose result is returned.
            .My詳細行パネル_計画書21.行ClearData()
        End With

        Return MyBase.InvokeClearData()
    End Function

    Public Overrides Sub InvokeDataSelectListChanged_Load前()

        With Me.クライアントForm
            ' Drops the selected row before the next record loads, so no stale row stays selected.
            .My詳細行パネル_計画書21.選択行 = Nothing
        End With

    End Sub

    ''' <summary>リストデータの作成及びビューリストから初期化コンボ（削除行には対応していない）</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Quotes are doubled in the key, so A'B becomes 'A''B'; ordering by 計画書番号 descending puts
        ' the newest plan first.
        mViewList = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[計画書番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim dd As cデータ_計画書_計画書1 = CType(d, cデータ_計画書_計画書1)
        ' Normal plans get three spaces. Small-scale multifunction plans get "小:", or "複:" when
        ' the composite-service edition is authenticated.
        Dim mName As String = Space(3)
        If dd.Is小規模多機能計画 Then
            mName = "小:"
            If fc.Is複合型サービス版_認証済み Then mName = Replace(mName, "小", "複")
        End If

        ' "0#" pads to two digits; plan 3 shows "   03 " plus the era date, and the combo value is
        ' 更新キー.
        Return New cComboData(mName & Format(dd.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(dd.S計画変更日, False), dd.更新キー)
    End Function


    Public Overrides Sub 利用者リスト更新()
        ' Updates the user list's latest plan number and date from this table's 計画書番号 and 計画基準日
        ' columns.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "計画書番号", "サービス計画書_最新作成番号", "計画基準日", "サービス計画書_最新作成日", False, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        ' A record with no rows gets four blank ones (i from 0 to 3; the loop stops once i reaches
        ' 4), so the panel always has lines to edit.
        If mData.計画書2_詳細行データ.Length = 0 Then
            Dim i As Integer = 0
            Do
                With mData

                    ReDim Preserve .計画書2_詳細行データ(i)
                    mData.計画書2_詳細行データ(i) = New cデータ_計画書2_詳細
                End With
                i += 1
            Loop Until i > 3
        End If
        With Me.クライアントForm
            .My詳細行パネル_計画書21.行Data2Screen(mData.計画書2_詳細行データ, False)
        End With
    End Sub


    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Rows are copied back only when the base step succeeds; otherwise mData keeps its loaded
        ' rows and False is returned.
        If MyBase.InvokeScreen2Data Then

            With Me.クライアントForm
                mData.計画書2_詳細行データ = .My詳細行パネル_計画書21.行Screen2Data(Of cデータ_計画書2_詳細)()
                ' The panel's deleted rows are handed to mData along with the kept rows.
                mData.削除行データ = .My詳細行パネル_計画書21.削除行データ
            End With
            Return True
        End If
        Return False
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        ' Returns the base save result; nothing extra runs on success.
        Dim b As Boolean = MyBase.InvokeSaveData(isNew)
        If b Then

        End If
        Return b
    End Function

End Class

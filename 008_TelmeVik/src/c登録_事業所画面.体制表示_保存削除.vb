' Drives the business-office registration screen, a partial part of c登録_事業所画面 on top of c画面_基本. A
' group of show methods takes a facility category code, reads only its first character, and turns
' radio groups for short-stay care settings on or off, clearing any selection that no longer
' applies. The override hooks copy screen values into mData, check for duplicates, save, or refuse
' deletion while schedules, results or insurance certificates still point at the office.
' mIs画面切替え直前 is shared between カテゴリ別共通リスト_Clicking and bc保存成功 so that a save made while switching
' offices does not reload the screen.
Imports TelmeVik.IMEComp

''' <summary>
''' 事業所登録画面制御
''' </summary>
Partial Public Class c登録_事業所画面
    Inherits c画面_基本
    ''' <summary>
    ''' Table queried by the duplicate-registration check in bc保存時に二重登録の可否確認.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_登録情報_サービス事業者"


#Region " 初期表示関係 "


    ''' <summary>
    ''' Only the first character of the category decides, so codes "1…", "6…", "A…", "2…", "7…" and
    ''' "C…" all enable the three options, and any other code disables them.
    ''' </summary>
    Private Sub show短期医療26_療養環境基準(ByVal i施設区分 As String)

        ' Mid takes one character from position 1; an empty code gives an empty string, which
        ' matches no case and falls into the disabling branch.
        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            '   ●介護予防短期療養介護の療養環境基準               - ラジオボタンまるごと（GroupBox）
            If i施設区分先頭文字 = "1" OrElse i施設区分先頭文字 = "6" OrElse i施設区分先頭文字 = "A" _
                OrElse i施設区分先頭文字 = "2" OrElse i施設区分先頭文字 = "7" OrElse i施設区分先頭文字 = "C" Then
                .radio介護予防短期医療_療養環境_1.Enabled = True
                .radio介護予防短期医療_療養環境_2.Enabled = True
                .radio介護予防短期医療_療養環境_3.Enabled = True

            Else
                ' Each option is disabled and also unchecked, so no option in the group stays
                ' selected while the user cannot change it.
                .radio介護予防短期医療_療養環境_1.Enabled = False
                If .radio介護予防短期医療_療養環境_1.Checked = True Then
                    .radio介護予防短期医療_療養環境_1.Checked = False
                End If
                .radio介護予防短期医療_療養環境_2.Enabled = False
                If .radio介護予防短期医療_療養環境_2.Checked = True Then
                    .radio介護予防短期医療_療養環境_2.Checked = False
                End If
                .radio介護予防短期医療_療養環境_3.Enabled = False
                If .radio介護予防短期医療_療養環境_3.Checked = True Then
                    .radio介護予防短期医療_療養環境_3.Checked = False
                End If

            End If

        End With

    End Sub
    ''' <summary>
    ''' Unlike the unit-care methods, the disabled case locks the whole parent container and forces
    ''' option 1 on, so the group always holds a value of option 1 when the category is not "1",
    ''' "6", "A" or "C".
    ''' </summary>
    Private Sub show短期医療23_医師の配置基準(ByVal i施設区分 As String)

        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "1" OrElse i施設区分先頭文字 = "6" OrElse i施設区分先頭文字 = "A" _
                OrElse i施設区分先頭文字 = "C" Then
                .radio短期医療_医師の配置_1.Parent.Enabled = True

            Else
                .radio短期医療_医師の配置_1.Parent.Enabled = False
                ' Setting option 1 Checked clears its siblings in the same container, which resets
                ' any earlier choice.
                .radio短期医療_医師の配置_1.Checked = True

            End If

        End With

    End Sub
    ''' <summary>
    ''' Same rule as show短期医療23_医師の配置基準, applied to the preventive-care controls; option 1 is forced
    ''' on when the container is locked.
    ''' </summary>
    Private Sub show短期医療26_医師の配置基準(ByVal i施設区分 As String)

        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "1" OrElse i施設区分先頭文字 = "6" OrElse i施設区分先頭文字 = "A" _
                OrElse i施設区分先頭文字 = "C" Then
                .radio介護予防短期医療_医師の配置_1.Parent.Enabled = True

            Else
                .radio介護予防短期医療_医師の配置_1.Parent.Enabled = False
                .radio介護予防短期医療_医師の配置_1.Checked = True

            End If

        End With

    End Sub
    ''' <summary>
    ''' When the "none" option is checked, CheckBox11 and CheckBox12 are cleared before being
    ''' disabled, so no item stays ticked under a "none" setting; otherwise they are only re-enabled
    ''' and keep whatever state they had.
    ''' </summary>
    Private Sub show短期生活21_看護体制体制(ByVal rbなし As RadioButton)
        With クライアントForm
            If rbなし.Checked = True Then
                .CheckBox11.Checked = False
                .CheckBox11.Enabled = False
                .CheckBox12.Checked = False
                .CheckBox12.Enabled = False
            Else
                .CheckBox11.Enabled = True
                .CheckBox12.Enabled = True
            End If
        End With

    End Sub
    ''' <summary>
    ''' Unit-care options are open only for categories beginning with "3" or "4"; for any other code
    ''' both options are disabled and unchecked.
    ''' </summary>
    Private Sub show短期生活21_ユニットケア体制(ByVal i施設区分 As String)

        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "3" OrElse i施設区分先頭文字 = "4" Then
                .radio短期生活_ユニットケア体制_1.Enabled = True
                .radio短期生活_ユニットケア体制_2.Enabled = True

            Else
                .radio短期生活_ユニットケア体制_1.Enabled = False
                If .radio短期生活_ユニットケア体制_1.Checked = True Then
                    .radio短期生活_ユニットケア体制_1.Checked = False
                End If
                .radio短期生活_ユニットケア体制_2.Enabled = False
                If .radio短期生活_ユニットケア体制_2.Checked = True Then
                    .radio短期生活_ユニットケア体制_2.Checked = False
                End If

            End If

        End With

    End Sub
    ''' <summary>
    ''' Same "3"/"4" rule as show短期生活21_ユニットケア体制, applied to the preventive-care radio buttons.
    ''' </summary>
    Private Sub show短期生活24_ユニットケア体制(ByVal i施設区分 As String)

        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "3" OrElse i施設区分先頭文字 = "4" Then
                .radio介護予防短期生活_ユニットケア体制_1.Enabled = True
                .radio介護予防短期生活_ユニットケア体制_2.Enabled = True

            Else
                .radio介護予防短期生活_ユニットケア体制_1.Enabled = False
                If .radio介護予防短期生活_ユニットケア体制_1.Checked = True Then
                    .radio介護予防短期生活_ユニットケア体制_1.Checked = False
                End If
                .radio介護予防短期生活_ユニットケア体制_2.Enabled = False
                If .radio介護予防短期生活_ユニットケア体制_2.Checked = True Then
                    .radio介護予防短期生活_ユニットケア体制_2.Checked = False
                End If

            End If

        End With

    End Sub
    ''' <summary>
    ''' 短期老健　ユニットケア体制
    ''' 短期老健　体制は、介護保険は必須設定項目
    ''' </summary>
    Private Sub show短期老健22_ユニットケア体制(ByVal i施設区分 As String)

        ' Categories beginning with "2", "6" or "8" enable the options; for example a code
        ' beginning with "5" disables and clears both.
        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "2" OrElse i施設区分先頭文字 = "6" OrElse i施設区分先頭文字 = "8" Then
                .radio短期老健_ユニットケア体制_1.Enabled = True
                .radio短期老健_ユニットケア体制_2.Enabled = True

            Else
                .radio短期老健_ユニットケア体制_1.Enabled = False
                If .radio短期老健_ユニットケア体制_1.Checked = True Then
                    .radio短期老健_ユニットケア体制_1.Checked = False
                End If
                .radio短期老健_ユニットケア体制_2.Enabled = False
                If .radio短期老健_ユニットケア体制_2.Checked = True Then
                    .radio短期老健_ユニットケア体制_2.Checked = False
                End If

            End If

        End With

    End Sub

    ''' <summary>
    ''' 介護予防短期老健　ユニットケア体制
    ''' 介護予防短期老健　体制は、介護保険は必須設定項目
    ''' </summary>
    Private Sub show短期老健25_ユニットケア体制(ByVal i施設区分 As String)

        ' Same "2"/"6"/"8" rule as show短期老健22_ユニットケア体制, for the preventive-care controls.
        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "2" OrElse i施設区分先頭文字 = "6" OrElse i施設区分先頭文字 = "8" Then
                .radio介護予防短期老健_ユニットケア体制_1.Enabled = True
                .radio介護予防短期老健_ユニットケア体制_2.Enabled = True

            Else
                .radio介護予防短期老健_ユニットケア体制_1.Enabled = False
                If .radio介護予防短期老健_ユニットケア体制_1.Checked = True Then
                    .radio介護予防短期老健_ユニットケア体制_1.Checked = False
                End If
                .radio介護予防短期老健_ユニットケア体制_2.Enabled = False
                If .radio介護予防短期老健_ユニットケア体制_2.Checked = True Then
                    .radio介護予防短期老健_ユニットケア体制_2.Checked = False
                End If

            End If

        End With

    End Sub
    ''' <summary>
    ''' Enabled for categories beginning with "6", "7", "8" or "C"; a code beginning with "1"
    ''' disables and clears both options.
    ''' </summary>
    Private Sub show短期医療23_ユニットケア体制(ByVal i施設区分 As String)

        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "6" OrElse i施設区分先頭文字 = "7" OrElse i施設区分先頭文字 = "8" _
                OrElse i施設区分先頭文字 = "C" Then
                .radio短期医療_ユニットケア体制_1.Enabled = True
                .radio短期医療_ユニットケア体制_2.Enabled = True

            Else
                .radio短期医療_ユニットケア体制_1.Enabled = False
                If .radio短期医療_ユニットケア体制_1.Checked = True Then
                    .radio短期医療_ユニットケア体制_1.Checked = False
                End If
                .radio短期医療_ユニットケア体制_2.Enabled = False
                If .radio短期医療_ユニットケア体制_2.Checked = True Then
                    .radio短期医療_ユニットケア体制_2.Checked = False
                End If

            End If

        End With

    End Sub
    ''' <summary>
    ''' Same "6"/"7"/"8"/"C" rule as show短期医療23_ユニットケア体制, applied to the preventive-care controls.
    ''' </summary>
    Private Sub show短期医療26_ユニットケア体制(ByVal i施設区分 As String)

        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "6" OrElse i施設区分先頭文字 = "7" OrElse i施設区分先頭文字 = "8" _
                OrElse i施設区分先頭文字 = "C" Then
                .radio介護予防短期医療_ユニットケア体制_1.Enabled = True
                .radio介護予防短期医療_ユニットケア体制_2.Enabled = True

            Else
                .radio介護予防短期医療_ユニットケア体制_1.Enabled = False
                If .radio介護予防短期医療_ユニットケア体制_1.Checked = True Then
                    .radio介護予防短期医療_ユニットケア体制_1.Checked = False
                End If
                .radio介護予防短期医療_ユニットケア体制_2.Enabled = False
                If .radio介護予防短期医療_ユニットケア体制_2.Checked = True Then
                    .radio介護予防短期医療_ユニットケア体制_2.Checked = False
                End If

            End If

        End With

    End Sub
    ''' <summary>
    ''' Enabled for categories beginning with "1", "5" or "7"; other codes disable and clear both
    ''' options.
    ''' </summary>
    Private Sub show短期老健22_認知症ケア加算(ByVal i施設区分 As String)

        Dim i施設区分先頭文字 As String = Mid(i施設区分, 1, 1)

        With クライアントForm

            If i施設区分先頭文字 = "1" OrElse i施設区分先頭文字 = "5" OrElse i施設区分先頭文字 = "7" Then
                .radio短期老健_認知症ケア加算_1.Enabled = True
                .radio短期老健_認知症ケア加算_2.Enabled = True

            Else
                .radio短期老健_認知症ケア加算_1.Enabled = False
                If .radio短期老健_認知症ケア加算_1.Checked = True Then
                    .radio短期老健_認知症ケア加算_1.Checked = False
                End If
                .radio短期老健_認知症ケア加算_2.Enabled = False
                If .radio短期老健_認知症ケア加算_2.Checked = True Then
                    .radio短期老健_認知症ケア加算_2.Checked = False
                End If

            End If

        End With

    End Sub

#End Region


    ''' <summary>
    ''' Fetches the cached office record by key, then overwrites its key, name and reading with the
    ''' values in mData so the panel labels show the data being edited rather than the cached copy.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim CashJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(PK_Key)

        With クライアントForm
            CashJigyosyo.PK_サービス事業者 = Me.mData.PK_サービス事業者
            CashJigyosyo.名称 = Me.mData.名称
            CashJigyosyo.名称_フリガナ = Me.mData.名称_ﾌﾘｶﾞﾅ

            ' Only the reading and name labels are filled; the other label slots are passed as
            ' Nothing.
            m利用者パネル情報.Set利用者パネル情報_事業所情報(CashJigyosyo _
                                       , .lbl名称ふりがな, .lbl名称 _
                                       , Nothing, Nothing _
                                       , Nothing, Nothing _
                                       , Nothing, Nothing)
        End With

    End Sub

    ''' <summary>
    ''' Saving adds no screen-specific step; all work happens in the base class and the Invoke
    ''' overrides below.
    ''' </summary>
    Public Overrides Sub Click_保存ボタン(sender As Object, e As EventArgs)
        MyBase.Click_保存ボタン(sender, e)

    End Sub
    ''' <summary>
    ''' Three cases in order: the self-created placeholder office, identified by the prefix number
    ''' together with the name "自己作成", is never deleted; an office with schedules shows message
    ''' 3028; only otherwise does the base delete run.
    ''' </summary>
    Public Overrides Sub Click_削除ボタン(sender As Object, e As EventArgs)

        If d被保険者証新規作成.Prefix仮事業所番号_自己作成 = mData.事業所番号 AndAlso mData.名称 = "自己作成" Then
            MsgBox("「自己作成」は削除できません。")

        ElseIf checkスケジュール存在() Then
            '   この事業所による予定・実績の削除は、すべて済んでいること
            PropMsg.Show("3028", MsgBoxStyle.OkOnly, "")

        Else
            MyBase.Click_削除ボタン(sender, e)

        End If

    End Sub
    Private Function checkスケジュール存在() As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Copies screen values into mData before the base class copies the rest; the base result is
    ''' returned unchanged.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        With クライアントForm
            Me.mData.Is自社 = .アイコン自社.Visible

            ' Cleared first so that an empty string is stored when no staffing option is checked;
            ' if several were checked the last one in the list would win.
            mData.詳細_短期医療_人員区分 = ""
            ' When the box is unchecked, the three fiscal-year category fields keep whatever
            ' values they already had.
            If .chk詳細_通所介護_施設区分_5療養通所介護.Checked Then
                mData.詳細_通所介護_平成24年度_施設区分 = "5.療養通所介護"
                mData.詳細_通所介護_平成25年度_施設区分 = "5.療養通所介護"
                mData.詳細_通所介護_平成26年度_施設区分 = "5.療養通所介護"
            End If

            ' The radio button's caption text itself is what gets stored, so changing a caption
            ' changes the saved value.
            If .radio短期医療_人員区分_1.Checked Then
                mData.詳細_短期医療_人員区分 = .radio短期医療_人員区分_1.Text
            End If
            If .radio短期医療_人員区分_2.Checked Then
                mData.詳細_短期医療_人員区分 = .radio短期医療_人員区分_2.Text
            End If
            If .radio短期医療_人員区分_3.Checked Then
                mData.詳細_短期医療_人員区分 = .radio短期医療_人員区分_3.Text
            End If
            If .radio短期医療_人員区分_4.Checked Then
                mData.詳細_短期医療_人員区分 = .radio短期医療_人員区分_4.Text
            End If
            If .radio短期医療_人員区分_5.Checked Then
                mData.詳細_短期医療_人員区分 = .radio短期医療_人員区分_5.Text
            End If

            mData.詳細_介護予防短期医療_人員区分 = ""
            If .radio介護予防短期医療_人員区分_1.Checked Then
                mData.詳細_介護予防短期医療_人員区分 = .radio介護予防短期医療_人員区分_1.Text
            End If
            If .radio介護予防短期医療_人員区分_2.Checked Then
                mData.詳細_介護予防短期医療_人員区分 = .radio介護予防短期医療_人員区分_2.Text
            End If
            If .radio介護予防短期医療_人員区分_3.Checked Then
                mData.詳細_介護予防短期医療_人員区分 = .radio介護予防短期医療_人員区分_3.Text
            End If
            If .radio介護予防短期医療_人員区分_4.Checked Then
                mData.詳細_介護予防短期医療_人員区分 = .radio介護予防短期医療_人員区分_4.Text
            End If
            If .radio介護予防短期医療_人員区分_5.Checked Then
                mData.詳細_介護予防短期医療_人員区分 = .radio介護予防短期医療_人員区分_5.Text
            End If

            ' Index 99 of the service-type arrays is filled here from its own checkbox and name
            ' text box.
            mData.サービス種類(99) = .chkサービス99.Checked
            mData.サービス種類nn_名称(99) = .txtサービス種類別事業所名99.Text

        End With
        Return MyBase.InvokeScreen2Data()

    End Function

    ''' <summary>
    ''' When the save was not triggered during a switch to another office, the saved office becomes
    ''' the selected one and the program start routine runs again to reload the screen.
    ''' </summary>
    Public Overrides Sub bc保存成功()

        With Me.mData
            If mIs画面切替え直前 = False Then
                '   別事業所をクリックしたのではない
                mFirstCare_共通情報.Selected事業所Key = .PK_サービス事業者
                クライアントForm_Myプログラム開始()

            Else
                ' During a switch, only a debug message is printed and no reload happens here.
                Debug.Print("bc保存成功(): 別事業所のクリック時は、事業所リストのリフレッシュは最低必要なはず")

            End If
        End With

    End Sub
    ''' <summary>
    ''' Looks for another row, with a different key, that has the same office number and the same
    ''' name; if one exists the user chooses, and answering No returns False.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean

        With Me.mData

            ' Single quotes in each value are doubled so the values stay inside the quoted SQL
            ' literals.
            Dim ado2 As cAdo = fc.AdoObj_Seq
            ' The text returned by mAdo.AdoMakeSqlWhere("") is placed directly before the key
            ' condition.
            ado2.GetRs(String.Format("select * From {0} {1} [PK_サービス事業者] <> '{2}' And ([事業所番号] = '{3}' And [名称] = '{4}')" _
                                 , DB_TBL_NAME _
                                 , mAdo.AdoMakeSqlWhere("") _
                                 , Replace(.PK_サービス事業者, "'", "''") _
                                 , Replace(.事業所番号, "'", "''") _
                                 , Replace(.名称, "'", "''") _
                                 ))
            If ado2.EOF = False Then
                If MsgBox("同一の事業所情報が存在します。処理を続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Return False
                End If
            End If

        End With

        Return True

    End Function

    ''' <summary>
    ''' The base save assigns the primary key, so the selected office key is updated only after it
    ''' returns and only when it reports success.
    ''' </summary>
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        Dim o As Boolean

        '-------------------------------------------------------------------------------
        o = MyBase.InvokeSaveData(isNew)   'ここで　MyData.PK は設定されている

        '-------------------------------------------------------------------------------
        If o = True Then
            '   ※ 保存したデータでない場合、処理していない。
            mFirstCare_共通情報.Selected事業所Key = Me.mData.PK_サービス事業者

        End If

        Return o

    End Function
    ''' <summary>
    ''' Collects every weekly plan, monthly plan and monthly result row that refers to this office,
    ''' plus certificate rows for support offices, as one readable line each; if any exist, deletion
    ''' is refused unless Shift is held.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim t保存中 As Boolean = True
        Dim ado As cAdo = fc.AdoObj_Seq
        Dim f使用済み As Boolean

        '------------------------------------------------------------------------------------------------
        ' 事業所が使われていたら、使われている事は表示して、削除はしない
        '------------------------------------------------------------------------------------------------
        Dim lst利用者情報 As New List(Of String)
        Dim cashRiyosya As cCashRiyosya = Nothing

        ' The plan key is read as the 8 characters after its first underscore, taken as yyyyMMdd,
        ' so the line shows the first four as year and the next two as month; a key without an
        ' underscore is used from its start.
        For Each ado2 As cAdo In New SelectAll("T_予定管理_居宅週間", String.Format("[FK_サービス事業所] = '{0}'", Replace(mData.PK_サービス事業者, "'", "''")))
            cashRiyosya = mCashManager.Get利用者情報(ado2.GetString("FK_利用者"))
            Dim plan As String = ado2.GetString("FK_プラン_メイン")
            If 0 < InStr(plan, "_") Then
                plan = Mid(plan, InStr(plan, "_") + 1, 8)
            End If
            lst利用者情報.Add(cashRiyosya.simei & " さんの 週間スケジュール 西暦(" & Mid(plan, 1, 4) & "/" & Mid(plan, 5, 2) & ")")

        Next
        For Each ado2 As cAdo In New SelectAll("T_予定管理_居宅月間", String.Format("[FK_サービス事業所] = '{0}'", Replace(mData.PK_サービス事業者, "'", "''")))
            cashRiyosya = mCashManager.Get利用者情報(ado2.GetString("FK_利用者"))
            Dim plan As String = ado2.GetString("FK_プラン_メイン")
            If 0 < InStr(plan, "_") Then
                plan = Mid(plan, InStr(plan, "_") + 1, 8)
            End If
            lst利用者情報.Add(cashRiyosya.simei & " さんの 月間<予定>スケジュール 西暦(" & Mid(plan, 1, 4) & "/" & Mid(plan, 5, 2) & ")")

        Next
        For Each ado2 As cAdo In New SelectAll("T_実績管理_居宅_月間", String.Format("[FK_サービス事業所] = '{0}'", Replace(mData.PK_サービス事業者, "'", "''")))
            cashRiyosya = mCashManager.Get利用者情報(ado2.GetString("FK_利用者"))
            Dim plan As String = ado2.GetString("FK_実績_メイン")
            If 0 < InStr(plan, "_") Then
                plan = Mid(plan, InStr(plan, "_") + 1, 8)
            End If
            lst利用者情報.Add(cashRiyosya.simei & " さんの 月間<実績>スケジュール 西暦(" & Mid(plan, 1, 4) & "/" & Mid(plan, 5, 2) & ")")

        Next
        '------------------------------------------------------------------------------------------------
        If mData.居宅介護支援事業所である OrElse mData.包括支援センターである Then
            ' The three support-office number columns are compared with the first 10 characters of
            ' the office key, while the regional-center column is compared with the full key.
            For Each ado2 As cAdo In New SelectAll("M_利用者情報_被保険者証" _
                                                   , String.Format("[支援事業者_番号1] = '{0}' Or [支援事業者_番号2] = '{0}' Or [支援事業者_番号3] = '{0}' Or [地域包括支援センター事業者番号] = '{1}'" _
                                                                   , Replace(Mid(Me.mData.PK_サービス事業者, 1, 10), "'", "''") _
                                                                   , Replace(Me.mData.PK_サービス事業者, "'", "''") _
                                                                   ))
                cashRiyosya = mCashManager.Get利用者情報(ado2.GetString("FK_利用者"))
                lst利用者情報.Add(cashRiyosya.simei & " さんの 被保険者証情報： 有効期間(" & d日付関係.和暦YMD(ado2.GetDate("認定の有効期間_開始")) & " ～ " & d日付関係.和暦YMD(ado2.GetDate("認定の有効期間_終了")) & ")")
            Next
        End If
        '------------------------------------------------------------------------------------------------
        If 0 < lst利用者情報.Count Then
            Dim msgtxt As String = "この事業所は、既存のプラン情報などで指定されているので削除できません。" & vbCr
            ' At most ten lines go into the message: with 13 entries, indexes 0 to 9 are listed
            ' and the tail reads "他 3 件".
            For ic As Integer = 0 To Math.Min(9, lst利用者情報.Count - 1)
                msgtxt &= vbCr & lst利用者情報.Item(ic)
            Next

            If 10 < lst利用者情報.Count Then
                msgtxt &= vbCr & "　　　　　　　他 " & Format(lst利用者情報.Count - 10, "#,##0") & " 件"
            End If

            MsgBox(msgtxt)

            ' The full list, not just the first ten, is written to a text file beside the
            ' executable, overwriting any earlier file, and opened in Notepad.
            Using sw As New System.IO.StreamWriter(aシステム関係.実行時のEXEパスを追加した完全パスを作成("事業所削除チェックリスト.txt"), False)  '###192
                Dim str As String
                For Each str In lst利用者情報
                    sw.WriteLine(str)
                Next
                sw.Flush()
            End Using

            aシステム関係.プログラムの起動("notepad.exe """ & aシステム関係.実行時のEXEパスを追加した完全パスを作成("事業所削除チェックリスト.txt") & """", False, AppWinStyle.NormalFocus)  '###192
            ' Holding Shift at this point lets the deletion go ahead even though references were
            ' found.
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                Return False
            End If
        End If

        f使用済み = MyBase.InvokeDeleteData

        ' After a successful delete the key is cleared and the office list selection is removed,
        ' so the list does not point at a row that no longer exists.
        If f使用済み = True Then
            '   削除した
            mData.PK_サービス事業者 = ""
            m事業所リスト.UnSelectJigyosyoList()
        End If
        Return f使用済み
    End Function

    ''' <summary>
    ''' Each conversion appends its reading to the reading box, so the text builds up across
    ''' conversions instead of being replaced.
    ''' </summary>
    Private Sub m名称ふりがな_Converted(sender As Object, e As IMEComp.ConvertedEventArgs) Handles m名称ふりがな.Converted
        With クライアントForm
            .txt名称ふりがな.Text &= e.FuriganaString
        End With
    End Sub
    ''' <summary>
    ''' Runs the base refresh first, then notifies listeners of the refreshed list.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()

        Me.Notifyカテゴリ別共通リスト_Refresh()

    End Sub

    ''' <summary>
    ''' The flag is true only while the base handler runs, so bc保存成功 can tell a save made during an
    ''' office switch; the cancel flag passes through by reference.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False

    End Sub

    ''' <summary>
    ''' An empty key comes from the bottom row of the list, which only releases the selection; any
    ''' other key selects that office and reloads the screen.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Jigyosyo As String)

        If PK_Jigyosyo = "" Then
            '   事業所リスト最下行は、解除

        Else
            mFirstCare_共通情報.Selected事業所Key = PK_Jigyosyo
            クライアントForm_Myプログラム開始()

        End If

    End Sub
#Region "事業所_サービス種類(index)"
    ''' <summary>
    ''' Order matters: everything is first hidden behind the cover panel, then the chosen service
    ''' panel is raised above it, and the region, business-category and welfare panels are raised
    ''' last so they stay on top.
    ''' </summary>
    Private Sub show対象_サービス種類(ByVal iサービス種類 As Integer)

        With クライアントForm

            show非表示_サービス種類()

            Me.mサービス種類プロパティ_画面リスト(iサービス種類).BringToFront()

            .panel地域区分ほか.BringToFront()
            .lbl地域区分.BringToFront()
            .panel地域区分.BringToFront()
            .lbl事業区分.BringToFront()
            .panel事業区分.BringToFront()
            .lbl生活保護法指定.BringToFront()
            .panel生活保護法指定.BringToFront()
            ' The parent is cast to Panel, so the chosen panel must sit inside a Panel; scrolling
            ' is reset to the top and the panel is placed at a fixed Top of 27.
            CType(Me.mサービス種類プロパティ_画面リスト(iサービス種類).Parent, Panel).VerticalScroll.Value = 0
            Me.mサービス種類プロパティ_画面リスト(iサービス種類).Top = 27

        End With
    End Sub
    ''' <summary>
    ''' Raising the cover panel hides every service panel, while the region, category and welfare
    ''' panels are raised again after it so they remain visible.
    ''' </summary>
    Private Sub show非表示_サービス種類()

        With クライアントForm
            .base非表示用.BringToFront()
            .panel地域区分ほか.BringToFront()
            .lbl地域区分.BringToFront()
            .panel地域区分.BringToFront()
            .lbl事業区分.BringToFront()
            .panel事業区分.BringToFront()
            .lbl生活保護法指定.BringToFront()
            .panel生活保護法指定.BringToFront()

        End With

    End Sub
#End Region


End Class

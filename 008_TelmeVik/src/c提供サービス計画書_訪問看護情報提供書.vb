' Runs the screen for a home-visit nursing information document, which is addressed either to a
' municipality (市町村宛) or to a public health centre (保健所宛), on top of the shared planning-screen
' base class. The constructor builds the form, wires its events and creates mData, the single
' record being edited. InvokeMakeList loads the selected user's records and reorders them to
' follow mShizisyoList. InvokeData2Screen and InvokeScreen2Data copy values between mData and the
' controls. The two 区分 click handlers move the shared group boxes into the active panel and record
' the choice in mData. The TextSizeChanged handlers restack those boxes whenever a text box grows.
Imports System
Imports System.Windows.Forms
Imports fc.fcDateEx.cDateEx
Imports fc.fcString.cStringEx
Imports TelmeVik.cTable_項目_データ
Imports TelmeVik.fc人物データ
Imports TelmeVik.cFormSub

Imports fc

Public Class c提供サービス計画書_訪問看護情報提供書
    Inherits c提供サービス計画_訪問看護Renew_画面_基本Class
    ''' <summary>
    ''' Created by Create印刷処理クラスインスタンス and returned through 印刷処理クラス; it stays Nothing until that
    ''' method has run.
    ''' </summary>
    Dim m印刷処理クラス As Abstract提供サービス計画書_印刷_訪問看護_指示書以降
    ''' <summary>
    ''' Typed copy of mViewList, cleared and refilled on every print setup.
    ''' </summary>
    Dim MyList As New List(Of cデータ_提供サービス計画書_訪問看護情報提供書)
    ''' <summary>
    ''' Once クライアントForm_Nothing sets this to Nothing, every 画面_ property except 画面_提供_Form would
    ''' throw NullReferenceException, because each one reads a member of the form.
    ''' </summary>
    Private WithEvents クライアントForm As f提供サービス計画書_訪問看護情報提供書
    ''' <summary>
    ''' Table name shared by the list query, the context-menu setup and the data object.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護情報提供書"
    ''' <summary>
    ''' Each mViewList entry is cast with CType, so any entry of another cデータ_基本 type would raise
    ''' InvalidCastException; InvokeMakeList fills the list with this type only.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        MyList.Clear()
        For Each iData As cデータ_基本 In mViewList
            MyList.Add(CType(iData, cデータ_提供サービス計画書_訪問看護情報提供書))
        Next
        ' The print class gets the current record, its document number, the whole typed list and
        ' the key stored by クライアントForm_DataListSelected, so it can locate the selected record.
        m印刷処理クラス = New c提供サービス計画書_印刷_訪問看護_指示書以降_情報提供書(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mKihonList, Me.mSelIndex, _
                                                                               mData, mData.情報提供書番号, "訪問看護情報提供書", _
                                                                               mShizisyoList, Me.MyList.ToArray, mTelriviaModule.m提供計画書_情報提供書SelectedKey)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
    ''' <summary>
    ''' Empty override, so this screen does nothing when the print dialog loads.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_提供_Form() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_提供_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_提供_DataSelectList() As ComboBox
        Get
            Return クライアントForm.cmb情報提供書作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_提供_Pagebuttons() As My提供サービス計画書ページ切り替え_訪問看護
        Get
            Return クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb対象年月() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb対象年月
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_指示期間ラベル() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl指示期間_表示用
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_指示書種類ラベル() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl指示書種類_表示用
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_区分ラベル() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl区分
        End Get
    End Property
    ''' <summary>
    ''' mSelIndex is restored from the module before the form exists, so the previously chosen
    ''' record index carries over between openings of the screen.
    ''' </summary>
    Public Sub New()
        mSelIndex = mBrivariaModule.m提供計画書_情報提供書SelectedIndex
        クライアントForm = New f提供サービス計画書_訪問看護情報提供書

        ReDim m無視するコントロール(0)

        ' One-element array whose only entry is the page-switch control.
        m無視するコントロール(0) = 画面_提供_Pagebuttons

        ' AddHandler_Sub dereferences クライアントForm, so it must run after the form is created.
        AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        '処理にはいる
        Dim tmpList As List(Of cItemData) = MyBase.CreateControlList()

        bcInitCombo(クライアントForm.cmb対象年月)

        Dim ctlList As New List(Of cItemData)
        '四半期データと月データは　画面表示順に依存しないので別処理で.
        '2007/11/25
        Dim index As Integer
        ' Walks backwards because RemoveAt shifts later items down; for example, with matches at 3
        ' and 5, removing 5 first leaves index 3 still pointing at the right item.
        For index = tmpList.Count - 1 To 0 Step -1
            ' InStr returns a 1-based position, or 0 when the text is absent, so 0 < InStr means
            ' the item name contains the monthly count or day-count marker.
            If (0 < InStr(tmpList(index).DB_項目名, "回数_一月の") OrElse _
                0 < InStr(tmpList(index).DB_項目名, "日数_一月の")) Then
                ctlList.Add(tmpList(index))
                tmpList.RemoveAt(index)
            End If
        Next
        ' SetContextMenu receives the list without the monthly items, and those items are appended
        ' afterwards, so the data object gets every item with the monthly ones at the end, in
        ' reverse of their original order.
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, tmpList, "")
        For Each iitem As cItemData In ctlList
            tmpList.Add(iitem)
        Next
        'データ取得
        mData = New cデータ_提供サービス計画書_訪問看護情報提供書(tmpList, DB_TBL_NAME)

        クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = Run.MinorNo
        クライアントForm.My医療主たる傷病_情報提供書.grp主たる傷病名.Text = "１．主たる傷病名"
        '保健所の文字を隠す
        Me.s_Disable区分s()
        クライアントForm.lbl区分.Visible = False

    End Sub
    ''' <summary>
    ''' The base start-up runs first, then the panel matching the stored 区分 is shown; with no
    ''' records in the selection list, both panels are disabled so nothing can be typed.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        '保健所
        If (mData.m情報提供書区分 = cデータ_提供サービス計画書_訪問看護情報提供書.en訪問看護情報提供書区分.保健所宛) Then
            クライアントForm_保健所宛Click(クライアントForm.btn保健所宛, Nothing)
        Else
            クライアントForm_市町村宛Click(クライアントForm.btn市町村宛, Nothing)
        End If
        If Me.画面_DataSelectList.Items.Count = 0 Then
            クライアントForm.pnl市町村宛_情報提供書.Enabled = False
            クライアントForm.pnl保健所宛_情報提供書.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Replaced in the constructor; every load, save and layout method reads this instance, and
    ''' m情報提供書区分 on it decides which panel layout applies.
    ''' </summary>
    Dim mData As cデータ_提供サービス計画書_訪問看護情報提供書
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    ''' <summary>
    ''' Size changes route to the layout method for the column they affect, and value changes in the
    ''' disease, recipient and month controls go to Event_値変更.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .btn市町村宛._MyClick, AddressOf クライアントForm_市町村宛Click
            AddHandler .btn保健所宛._MyClick, AddressOf クライアントForm_保健所宛Click
            AddHandler .Ttxt3病状.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left_市町村
            AddHandler .Ttxt5看護の内容.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt6必要なサービス.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt7その他.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right

            AddHandler .Ttxt2_1食生活他.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left_保健所
            AddHandler .Ttxt2_2服薬.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left_保健所
            AddHandler .Ttxt2_3作業.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left_保健所

            AddHandler .My医療主たる傷病_情報提供書.hist主たる傷病名１._MyTextChanged, AddressOf Event_値変更
            AddHandler .My医療主たる傷病_情報提供書.hist主たる傷病名２._MyTextChanged, AddressOf Event_値変更
            AddHandler .My医療主たる傷病_情報提供書.hist主たる傷病名３._MyTextChanged, AddressOf Event_値変更
            AddHandler .My医療主たる傷病_情報提供書.txt主たる傷病名_別途.TextChanged, AddressOf Event_値変更

            AddHandler .hist宛先_情報提供._MyTextChanged, AddressOf Event_値変更
            AddHandler .cmb対象年月Data.TextChanged, AddressOf Event_値変更
        End With
    End Sub
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Single quotes in the user key are doubled, so a key such as O'K becomes O''K inside the
        ' SQL literal.
        Dim clause As String = String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
        If findStr IsNot Nothing AndAlso findStr <> "" Then
            ' findStr is compared as an integer through fc.ToInt.
            clause &= String.Format("and [報告対象年月_情報提供] = '{0}'", fc.ToInt(findStr, False))
        End If
        ' Query order is instruction descending, then document number descending; the loop below
        ' keeps that order within each instruction.
        mViewList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護情報提供書)(DB_TBL_NAME, clause, "[FK_指示書基準] desc, [情報提供書番号] desc", "")

        Dim defList() As cデータ_基本 = mViewList
        ReDim mViewList(-1)
        Dim lastIndex As Integer = 0
        ' Rebuilds mViewList in mShizisyoList order, keeping only records whose FK_指示書基準 matches
        ' an instruction in that list. With instructions [A, B] and records [B1, A2, A1], the
        ' result is A2, A1, B1. A record with no matching instruction is dropped, and an
        ' instruction listed twice adds its records twice.
        For Each s As cデータ_提供サービス計画書_訪問看護指示書 In mShizisyoList
            For Each it As cデータ_提供サービス計画書_訪問看護情報提供書 In defList
                If (s.PK_指示書基準 = it.FK_指示書基準) Then
                    ReDim Preserve mViewList(lastIndex)
                    mViewList(lastIndex) = it
                    lastIndex += 1
                End If
            Next
        Next
        ReDim Preserve mViewList(lastIndex - 1)
        ' Hands the rebuilt mViewList to the base class to fill the selection list.
        MyBase.List2MySelectList()
    End Sub
    ''' <summary>
    ''' The base load fills mData first, so its 区分 text can choose the panel. Values other than the
    ''' two handled strings leave the current layout untouched.
    ''' </summary>
    Public Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")
        Dim itm As cComboData = CType(クライアントForm.cmb情報提供書作成日.SelectedItem, cComboData)
        MyBase.InvokeLoadData(findStr)
        With Me.クライアントForm
            Select Case mData.区分
                Case "市町村宛"
                    クライアントForm_市町村宛Click(.btn市町村宛, Nothing)
                    ' After a record is loaded its 区分 is fixed: the toggle buttons are hidden and
                    ' the label shows the 区分 instead.
                    Me.s_Disable区分s()
                    .lbl区分.Text = "市町村宛"
                    .lbl区分.Refresh()
                    .pnl市町村宛_情報提供書.Focus()
                Case "保健所宛"
                    クライアントForm_保健所宛Click(.btn保健所宛, Nothing)
                    Me.s_Disable区分s()
                    .lbl区分.Text = "保健所宛"
                    .lbl区分.Refresh()
                    .pnl保健所宛_情報提供書.Focus()
            End Select
        End With
        ' The disease sub-control loads its own data after the base load, and the period label is
        ' then built from the record's instruction key.
        Me.クライアントForm.My医療主たる傷病_情報提供書.s_LoadData()
        s_Set指示期間Label(mData.FK_指示書基準, False, False)
    End Sub
    ''' <summary>
    ''' Returns the PK_情報提供書基準 of every loaded record whose report month equals the given month,
    ''' compared as integers. If mViewList is Nothing, it builds the basic list (when that is also
    ''' missing) and then the view list first. Entries of other types are skipped, and no match
    ''' gives an empty array.
    ''' </summary>
    Public Function f_GetDataBelong対象年月(ByVal iStr対象年月 As String) As Integer()
        If mViewList Is Nothing Then
            If mKihonList Is Nothing Then
                m_LoadKihonList()
            End If
            InvokeMakeList()
        End If
        Dim i As New List(Of Integer)
        For Each ibase As cデータ_基本 In mViewList
            If TypeOf ibase Is cデータ_提供サービス計画書_訪問看護情報提供書 Then
                Dim d As cデータ_提供サービス計画書_訪問看護情報提供書 = CType(ibase, cデータ_提供サービス計画書_訪問看護情報提供書)
                If d.報告対象年月_情報提供 = fc.ToInt(iStr対象年月, False) Then
                    i.Add(d.PK_情報提供書基準)
                End If
            End If
        Next
        Return i.ToArray
    End Function

    ''' <summary>
    ''' Clears this screen's own controls before the base clear and resets IsUpdate; the result is
    ''' False only when the base clear fails.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        With Me.クライアントForm
            .cmb対象年月Data.SelectedIndex = -1
            .My医療主たる傷病_情報提供書.ClearData()

            .hist宛先_情報提供._Myデータ取得または設定 = ""

        End With
        IsUpdate = False
        If Not MyBase.InvokeClearData Then Return False
        Return True
    End Function
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        ' The sub-controls save their own data only after the base save has succeeded.
        If MyBase.InvokeSaveData(isNew) = False Then Return False


        With Me.クライアントForm
            .My医療主たる傷病_情報提供書.SaveData()
            .hist宛先_情報提供._Myデータ保存("")

        End With


        Return True
    End Function
    ''' <summary>
    ''' The base copy runs first, then the fields this screen owns are written to the controls.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        Dim itm As cComboData
        With Me.クライアントForm
            .My医療主たる傷病_情報提供書.hist主たる傷病名１._Myデータ取得または設定 = mData.主たる傷病名１
            .My医療主たる傷病_情報提供書.hist主たる傷病名２._Myデータ取得または設定 = mData.主たる傷病名２
            .My医療主たる傷病_情報提供書.hist主たる傷病名３._Myデータ取得または設定 = mData.主たる傷病名３
            .My医療主たる傷病_情報提供書.txt主たる傷病名_別途.Text = mData.主たる傷病名他

            .hist宛先_情報提供._Myデータ取得または設定 = mData.宛先
            Me.s_Init管理者コンボ()
            ' If the stored manager name is not among the current staff entries, it is appended
            ' and selected, so an older name still shows and is not lost.
            If mData.管理者 <> "" Then
                For Each itm In .cmb管理者.Items
                    If (mData.管理者 = itm.ToString) Then
                        .cmb管理者.SelectedItem = itm
                        Exit For
                    End If
                Next
                If .cmb管理者.SelectedItem Is Nothing Then
                    .cmb管理者.Items.Add(New cComboData(mData.管理者, mData.管理者))
                    .cmb管理者.SelectedIndex = .cmb管理者.Items.Count - 1
                End If
            End If
            ' Filling and selecting in the month combo can raise TextChanged, which is wired to
            ' Event_値変更; IsUpdate is saved here and put back afterwards so that loading does not
            ' leave it changed.
            Dim oldUpdate As Boolean = IsUpdate
            With .cmb対象年月Data
                .Items.Clear()
                ' The blank first entry lets the month be left unselected; the match compares 内部キー
                ' as an integer with the stored month.
                .Items.Add(New cComboData("", ""))
                For Each itm In _nengetuList
                    .Items.Add(itm)
                    If fc.ToInt(itm.内部キー, False) = mData.報告対象年月_情報提供 Then
                        .SelectedItem = itm
                    End If
                Next
            End With
            IsUpdate = oldUpdate

            ' A visit count or day count that converts to 0 is shown as an empty box.
            If 0 = fc.ToInt(.txt4_1訪問日数_日数.Text, False) Then .txt4_1訪問日数_日数.Text = ""
            If 0 = fc.ToInt(.txt4_2訪問日数_回数.Text, False) Then .txt4_2訪問日数_回数.Text = ""

            ' The layout handlers are called directly for the active 区分 and for the right column,
            ' so the stacking matches the loaded text sizes.
            If (mData.m情報提供書区分 = cデータ_提供サービス計画書_訪問看護情報提供書.en訪問看護情報提供書区分.保健所宛) Then
                クライアントForm_TextSizeChanged_Left_保健所(Nothing, Nothing)
            Else
                クライアントForm_TextSizeChanged_Left_市町村(Nothing, Nothing)
            End If
            クライアントForm_TextSizeChanged_Right(Nothing, Nothing)
        End With

        ' The new-record button is enabled only while a user key is selected.
        MyBase.SetForm新規ボタン(mFirstCare_共通情報.Selected利用者Key <> "")
    End Sub
    ''' <summary>
    ''' The three disease names are trimmed, but the free-text field is not. The month is
    ''' overwritten only when an item is selected, so with no selection the previous value stays.
    ''' 作成日 takes NewDate, and the base result is returned.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim itm As cComboData
        With Me.クライアントForm
            mData.主たる傷病名１ = Trim(.My医療主たる傷病_情報提供書.hist主たる傷病名１._Myデータ取得または設定)
            mData.主たる傷病名２ = Trim(.My医療主たる傷病_情報提供書.hist主たる傷病名２._Myデータ取得または設定)
            mData.主たる傷病名３ = Trim(.My医療主たる傷病_情報提供書.hist主たる傷病名３._Myデータ取得または設定)
            mData.主たる傷病名他 = .My医療主たる傷病_情報提供書.txt主たる傷病名_別途.Text

            mData.宛先 = .hist宛先_情報提供._Myデータ取得または設定
            itm = CType(.cmb対象年月Data.SelectedItem, cComboData)
            If itm IsNot Nothing Then
                mData.報告対象年月_情報提供 = fc.ToInt(itm.内部キー, False)
            End If
        End With
        mData.作成日 = NewDate

        Return MyBase.InvokeScreen2Data
    End Function
    ''' <summary>
    ''' Rebuilds the manager list: a blank entry first, then each non-Nothing staff entry that is
    ''' IsYuko and flagged 担当業務13_管理者, using "Sei Mei" as both display text and key.
    ''' </summary>
    Private Sub s_Init管理者コンボ()
        Dim posCmb As ComboBox = Me.クライアントForm.cmb管理者
        Dim itm As cComboData
        posCmb.Items.Clear()
        posCmb.Items.Add(New cComboData("", ""))
        For Each sd2 As cデータ_ログイン In mCashManager.mSyokuinJoho

            If sd2 IsNot Nothing AndAlso sd2.IsYuko AndAlso sd2.担当業務13_管理者 Then
                itm = New cComboData(sd2.Sei & " " & sd2.Mei, sd2.Sei & " " & sd2.Mei)
                posCmb.Items.Add(itm)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Pass-through override.
    ''' </summary>
    Public Overrides Sub bcInitCombo(combo As ComboBox)
        MyBase.bcInitCombo(combo)

    End Sub

    ''' <summary>
    ''' Pass-through override.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

    End Sub
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' Writes the index back to the module the constructor reads it from, and stores the
        ' selected key both for printing and for deletion.
        mBrivariaModule.m提供計画書_情報提供書SelectedIndex = Me.mSelIndex
        If Me.画面_DataSelectList.SelectedItem IsNot Nothing Then
            mTelriviaModule.m提供計画書_情報提供書SelectedKey = CType(Me.画面_DataSelectList.SelectedItem, cComboData).内部キー
            mTelriviaModule.m提供計画書_削除用SelectedKey = mTelriviaModule.m提供計画書_情報提供書SelectedKey
        End If

    End Sub
    ''' <summary>
    ''' Shows and enables the 市町村宛 panel and hides the other one. The shared boxes are moved only
    ''' when grp4訪問日数 is not already in this panel, so repeated clicks do not move them again. This
    ''' layout numbers the sections 4 to 7.
    ''' </summary>
    Private Sub クライアントForm_市町村宛Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .btn市町村宛._MyIs選択状態 = True
            .pnl市町村宛_情報提供書.Visible = True
            .pnl市町村宛_情報提供書.Enabled = True

            .pnl保健所宛_情報提供書.Visible = False
            .pnl保健所宛_情報提供書.Enabled = False
            .btn保健所宛._MyIs選択状態 = False

            .btn市町村宛.Refresh()
            .btn保健所宛.Refresh()


            If Not (.pnl市町村宛_情報提供書.Controls.Contains(.grp4訪問日数)) Then

                .pnl保健所宛_情報提供書.Controls.Remove(.My医療主たる傷病_情報提供書)
                .pnl市町村宛_情報提供書.Controls.Add(.My医療主たる傷病_情報提供書)
                .My医療主たる傷病_情報提供書.BringToFront()

                .pnl保健所宛_情報提供書.Controls.Remove(.grp4訪問日数)
                .pnl保健所宛_情報提供書.Controls.Remove(.grp5看護の内容)
                .pnl保健所宛_情報提供書.Controls.Remove(.grp6必要なサービス)
                .pnl保健所宛_情報提供書.Controls.Remove(.grp7その他)

                .pnl市町村宛_情報提供書.Controls.Add(.grp4訪問日数)
                .pnl市町村宛_情報提供書.Controls.Add(.grp5看護の内容)
                .pnl市町村宛_情報提供書.Controls.Add(.grp6必要なサービス)
                .pnl市町村宛_情報提供書.Controls.Add(.grp7その他)

                .grp4訪問日数.Text = "４"
                .grp5看護の内容.Text = "５．看護の内容"
                .grp6必要なサービス.Text = "６．必要と考えられる保健福祉サービス"
                .grp7その他.Text = "７．その他特記すべき事項"

                .grp4訪問日数.BringToFront()
                .grp5看護の内容.BringToFront()
                .grp6必要なサービス.BringToFront()
                .grp7その他.BringToFront()

                .pnl保健所宛_情報提供書.Controls.Remove(.grp宛先)
                .pnl市町村宛_情報提供書.Controls.Add(.grp宛先)
                .grp宛先.BringToFront()
            End If

        End With
        ' Layout methods and later saves read this value to tell which panel is active.
        mData.m情報提供書区分 = cデータ_提供サービス計画書_訪問看護情報提供書.en訪問看護情報提供書区分.市町村宛

    End Sub
    ''' <summary>
    ''' Places the 保健所宛 panel at the other panel's location so the two share one spot, then always
    ''' moves the shared boxes into it. This layout numbers the sections 3 to 6.
    ''' </summary>
    Private Sub クライアントForm_保健所宛Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .btn保健所宛._MyIs選択状態 = True
            .pnl保健所宛_情報提供書.Visible = True
            .pnl保健所宛_情報提供書.Enabled = True

            .pnl市町村宛_情報提供書.Visible = False
            .pnl市町村宛_情報提供書.Enabled = False
            .btn市町村宛._MyIs選択状態 = False

            .pnl保健所宛_情報提供書.Location = .pnl市町村宛_情報提供書.Location

            .btn市町村宛.Refresh()
            .btn保健所宛.Refresh()


            .pnl市町村宛_情報提供書.Controls.Remove(.My医療主たる傷病_情報提供書)
            .pnl保健所宛_情報提供書.Controls.Add(.My医療主たる傷病_情報提供書)
            .My医療主たる傷病_情報提供書.BringToFront()

            .pnl市町村宛_情報提供書.Controls.Remove(.grp4訪問日数)
            .pnl市町村宛_情報提供書.Controls.Remove(.grp5看護の内容)
            .pnl市町村宛_情報提供書.Controls.Remove(.grp6必要なサービス)
            .pnl市町村宛_情報提供書.Controls.Remove(.grp7その他)

            .pnl保健所宛_情報提供書.Controls.Add(.grp4訪問日数)
            .pnl保健所宛_情報提供書.Controls.Add(.grp5看護の内容)
            .pnl保健所宛_情報提供書.Controls.Add(.grp6必要なサービス)
            .pnl保健所宛_情報提供書.Controls.Add(.grp7その他)


            .grp4訪問日数.Text = "３"
            .grp5看護の内容.Text = "４．看護の内容"
            .grp6必要なサービス.Text = "５．必要と考えられる保健福祉サービス"
            .grp7その他.Text = "６．その他特記すべき事項"

            .grp4訪問日数.BringToFront()
            .grp5看護の内容.BringToFront()
            .grp6必要なサービス.BringToFront()
            .grp7その他.BringToFront()

            .pnl市町村宛_情報提供書.Controls.Remove(.grp宛先)
            .pnl保健所宛_情報提供書.Controls.Add(.grp宛先)
            .grp宛先.BringToFront()

            ' Chains tab order after grp2日常生活; if that box has TabIndex 5, the four boxes get 6,
            ' 7, 8 and 9.
            .grp4訪問日数.TabIndex = .grp2日常生活.TabIndex + 1
            .grp5看護の内容.TabIndex = .grp4訪問日数.TabIndex + 1
            .grp6必要なサービス.TabIndex = .grp5看護の内容.TabIndex + 1
            .grp7その他.TabIndex = .grp6必要なサービス.TabIndex + 1

        End With
        mData.m情報提供書区分 = cデータ_提供サービス計画書_訪問看護情報提供書.en訪問看護情報提供書区分.保健所宛
        Dim ua As Point
    End Sub
    ''' <summary>
    ''' Skipped while clear or data-to-screen processing is running. Subtracting the scroll value
    ''' keeps an 8-pixel top margin in content coordinates; with the panel scrolled by 30, Top
    ''' becomes -22. grp2ADL then sits directly under the disease block, and grp3病状 is sized to its
    ''' text box plus 10.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Left_市町村(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsInvokeClearDataの処理中 OrElse mIsInvokeData2Screenの処理中 Then Exit Sub

        With Me.クライアントForm
            .My医療主たる傷病_情報提供書.Top = 8 - .pnl市町村宛_情報提供書.VerticalScroll.Value
            .grp2ADL.Top = .My医療主たる傷病_情報提供書.Top + .My医療主たる傷病_情報提供書.Height




            .grp3病状.Height = .Ttxt3病状.Top + .Ttxt3病状.Height + 10

        End With
    End Sub
    ''' <summary>
    ''' Stacks the right column under grp宛先 in the active panel: grp4 sits flush below it, and grp5
    ''' to grp7 follow with 10-pixel gaps, each sized to its text box plus 10. For example, grp5 at
    ''' Top 200 with Height 150 puts grp6 at Top 360.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Right(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsInvokeClearDataの処理中 OrElse mIsInvokeData2Screenの処理中 Then Exit Sub

        With Me.クライアントForm
            If (mData.m情報提供書区分 = cデータ_提供サービス計画書_訪問看護情報提供書.en訪問看護情報提供書区分.保健所宛) Then
                .grp宛先.Top = 8 - .pnl保健所宛_情報提供書.VerticalScroll.Value
            Else
                .grp宛先.Top = 8 - .pnl市町村宛_情報提供書.VerticalScroll.Value
            End If

            .grp4訪問日数.Top = .grp宛先.Top + .grp宛先.Height


            .grp5看護の内容.Top = .grp4訪問日数.Top + .grp4訪問日数.Height + 10
            .grp5看護の内容.Height = .Ttxt5看護の内容.Top + .Ttxt5看護の内容.Height + 10

            .grp6必要なサービス.Top = .grp5看護の内容.Top + .grp5看護の内容.Height + 10
            .grp6必要なサービス.Height = .Ttxt6必要なサービス.Top + .Ttxt6必要なサービス.Height + 10
            .grp7その他.Top = .grp6必要なサービス.Top + .grp6必要なサービス.Height + 10
            .grp7その他.Height = .Ttxt7その他.Top + .Ttxt7その他.Height + 10
        End With
    End Sub
    ''' <summary>
    ''' Same stacking for the 保健所宛 sub-sections; grp2_3作業 sits flush under grp2_2服薬, and grp2日常生活
    ''' grows to end 10 pixels below grp2_3作業.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Left_保健所(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsInvokeClearDataの処理中 OrElse mIsInvokeData2Screenの処理中 Then Exit Sub

        With Me.クライアントForm
            .My医療主たる傷病_情報提供書.Top = 8 - .pnl保健所宛_情報提供書.VerticalScroll.Value
            .grp2日常生活.Top = .My医療主たる傷病_情報提供書.Top + .My医療主たる傷病_情報提供書.Height
            .grp2_1食生活他.Height = .Ttxt2_1食生活他.Top + .Ttxt2_1食生活他.Height + 10
            .grp2_2服薬.Top = .grp2_1食生活他.Top + .grp2_1食生活他.Height + 10
            .grp2_2服薬.Height = .Ttxt2_2服薬.Top + .Ttxt2_2服薬.Height + 10
            .grp2_3作業.Top = .grp2_2服薬.Top + .grp2_2服薬.Height
            .grp2_3作業.Height = .Ttxt2_3作業.Top + .Ttxt2_3作業.Height + 10
            .grp2日常生活.Height = .grp2_3作業.Top + .grp2_3作業.Height + 10

        End With
    End Sub
    ''' <summary>
    ''' After the base handling, sets today's date and picks the layout from m新規作成時の区分指定, where 0 is
    ''' 市町村宛 and 1 is 保健所宛; other values leave the layout as it is.
    ''' </summary>
    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        MyBase.Invoke新規ボタンクリック後の処理()
        Me.クライアントForm.DateS計画変更日._My日付 = Today
        With Me.クライアントForm
            Select Case Me.m新規作成時の区分指定
                Case 0 '市町村宛
                    クライアントForm_市町村宛Click(.btn市町村宛, Nothing)
                    Me.s_Disable区分s()
                    .lbl区分.Text = "市町村宛"
                Case 1 '保健所宛
                    クライアントForm_保健所宛Click(.btn保健所宛, Nothing)
                    Me.s_Disable区分s()
                    .lbl区分.Text = "保健所宛"
            End Select
        End With

        ' The new record keeps a reference to the instruction data, its disease names are copied
        ' in as defaults, and its instruction key drives the period label.
        mData._pBase指示書情報 = pBase指示書情報
        With Me.クライアントForm


            .My医療主たる傷病_情報提供書.hist主たる傷病名１._Myデータ取得または設定 = pBase指示書情報.主たる傷病名１
            .My医療主たる傷病_情報提供書.hist主たる傷病名２._Myデータ取得または設定 = pBase指示書情報.主たる傷病名２
            .My医療主たる傷病_情報提供書.hist主たる傷病名３._Myデータ取得または設定 = pBase指示書情報.主たる傷病名３
            .My医療主たる傷病_情報提供書.txt主たる傷病名_別途.Text = pBase指示書情報.主たる傷病名他
        End With
        s_Set指示期間Label(mData._pBase指示書情報.PK_指示書基準, False, False)

    End Sub
    ''' <summary>
    ''' Used once the 区分 is fixed; after this the user cannot switch between the two layouts for the
    ''' current record.
    ''' </summary>
    Private Sub s_Disable区分s()
        With Me.クライアントForm
            .btn市町村宛.Enabled = False
            .btn保健所宛.Enabled = False
            .btn市町村宛.Visible = False
            .btn保健所宛.Visible = False
            .lbl区分.Visible = True
            .lbl区分.Refresh()

        End With
    End Sub

#Region "抽出のインフラ"
    Public Overrides Sub クライアントform_対象年月MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim s1 As String = "情報提供対象年月" & vbCrLf & "を対象に絞り込みます"

            ' The tooltip stays for 10000 ms, that is 10 seconds.
            .ToolTip1.Show(s1, 画面_cmb対象年月, 10000)

        End With
    End Sub

#End Region
    Public Overrides Sub クライアントform_年月SelectedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントform_年月SelectedChanged(sender, e)
        ' An mSelIndex of -1 means no record is selected, so both input panels stay disabled until
        ' one is chosen.
        Me.クライアントForm.pnl市町村宛_情報提供書.Enabled = (mSelIndex <> -1)
        Me.クライアントForm.pnl保健所宛_情報提供書.Enabled = (mSelIndex <> -1)
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click後_利用者Change()
        MyBase.カテゴリ別共通リスト_Click後_利用者Change()
        With Me.クライアントForm
            ' Clears the month selection after the user changes, so a month from the previous user
            ' does not carry over.
            .cmb対象年月Data.SelectedIndex = -1
        End With
    End Sub
End Class

' Drives a plan-entry screen: it builds its own form, puts a replacement page-switch button over
' the form's built-in one, and wraps the form's controls in a typed data object. Saved plans for
' the selected user are listed in the creation-date combo, and each entry is labelled by plan
' number and era date. Before saving, each time box is rebuilt from today's date, or cleared if
' left blank. Group boxes on three tabs are resized as their text boxes grow. The selected combo
' index is shared through a static on c提供サービス計画書_基本情報_通所リハビリ; it is read in the constructor and
' when printing, and written back after each selection.
Imports fc.d日付関係

Public Class c提供サービス計画書_通所リハビリ計画書
    Inherits Abstract画面_基本_計画書関連

#Region "Property"

    ''' <summary>
    ''' Set in the constructor and reset by クライアントForm_Nothing; every screen property below
    ''' dereferences it, so they are only usable while it is set.
    ''' </summary>
    Private WithEvents クライアントForm As f提供サービス計画書_通所リハビリ計画書

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            ' Returns the typed record created in the constructor, exposed to the base as cデータ_基本.
            Return mData
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            ' The plan-creation-date combo acts as the record selector; its entries come from
            ' InvokeMakeListData.
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property


#End Region

#Region "New"

    ''' <summary>
    ''' Covers the form's own page button on screen; the hidden original still receives the change
    ''' flag in クライアントForm_ページ切り替えボタンClicking.
    ''' </summary>
    Private Myページ切り替えボタン As My提供サービス計画書ページ切り替えボタン_通所リハビリ

    Private mData As cデータ_提供サービス計画書_通所リハビリ計画書

    ''' <summary>
    ''' Every later step reads controls of クライアントForm, so the form is created first; handlers, the
    ''' Run registration and the control list all depend on it.
    ''' </summary>
    Public Sub New()
        'メイン情報の作成
        クライアントForm = New f提供サービス計画書_通所リハビリ計画書()
        クライアントForm.My提供_計画書PageButton1.Visible = False

        'ページ切り替えボタンを作成
        Myページ切り替えボタン = New My提供サービス計画書ページ切り替えボタン_通所リハビリ
        ' Copying Location puts the new button exactly over the hidden one; BringToFront keeps it
        ' above any control added earlier.
        Myページ切り替えボタン.Location = クライアントForm.My提供_計画書PageButton1.Location
        クライアントForm.Controls.Add(Myページ切り替えボタン)
        Myページ切り替えボタン.BringToFront()

        'ボタン切り替え時に無視するコントロール
        ReDim m無視するコントロール(0)
        ' ReDim (0) gives the array exactly one slot, holding only the replacement button.
        m無視するコントロール(0) = Myページ切り替えボタン

        'ハンドルの追加
        AddHandler_Sub()

        'Run_Nowに設定
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True 'クライアントFormはここで生成するのでLoadはなし

        ' The same item list is passed to the context-menu setup and then to the data object, both
        ' keyed by the same table name.
        Dim itemList As System.Collections.Generic.List(Of cItemData) = MyBase.CreateControlList
        mBrivariaModule.SetContextMenu(cデータ_提供サービス計画書_通所リハビリ計画書.TableName, itemList, "")
        mData = New cデータ_提供サービス計画書_通所リハビリ計画書(itemList, cデータ_提供サービス計画書_通所リハビリ計画書.TableName)

        'SNOに渡す追加検索キー
        mFindKey = "[FK_計画基準] = '{0}'"

        'コンボのIndex
        mSelIndex = c提供サービス計画書_基本情報_通所リハビリ.通所リハビリ作成状況ComboLastSelectedIndex

    End Sub

#End Region

#Region "Create to データ_個別"

    Protected Overrides Function Createデータ_基本インスタンス() As cデータ_基本
        ' The base factory yields a basic-info record type, not the type held in mData.
        Return New cデータ_提供サービス計画書_基本情報_通所リハビリ()
    End Function

    ''' <summary>
    ''' All parameters are ignored; the list always comes from the basic-info table for the selected
    ''' user with サービス区分 16, highest 計画書番号 first, e.g. user key A01 gives "[FK_利用者] = 'A01' And
    ''' [サービス区分] = 16".
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        'mKeyNameにはベース情報のテーブルPKをセットしてください
        mViewList = Me.MakeListOfNew("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' And [サービス区分] = {1}", mFirstCare_共通情報.Selected利用者Key, 16), "[計画書番号] desc")

        MyBase.InvokeMakeList()

    End Sub
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        ' The implicit conversion requires every listed record to derive from
        ' Abstractデータ_提供サービス計画書_基本情報v5, otherwise it throws at run time.
        Dim hoge As Abstractデータ_提供サービス計画書_基本情報v5 = d
        ' "0#" pads to two digits, so plan 3 shows as "03" and 123 stays "123"; a full-width space
        ' separates it from the era date, and PK_計画基準 is the hidden value.
        Return New cComboData(Format(hoge.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(hoge.計画基準日, False), hoge.PK_計画基準)
    End Function

#End Region

#Region "Clienthン"

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        'クライアントFormからのデータリストのセレクトイベント
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' Writes the index back to the shared static so the constructor and the print class see
        ' the latest selection.
        c提供サービス計画書_基本情報_通所リハビリ.通所リハビリ作成状況ComboLastSelectedIndex = mSelIndex

    End Sub

#End Region

#Region "印刷"

    Private m印刷処理クラス As c提供サービス計画書_印刷_通所リハビリ

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Receives the current list, the shared index, mData and its FK_計画基準 as they stand at the
        ' moment of creation.
        m印刷処理クラス = New c提供サービス計画書_印刷_通所リハビリ(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, c提供サービス計画書_基本情報_通所リハビリ.通所リハビリ作成状況ComboLastSelectedIndex, mData, mData.FK_計画基準)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Nothing extra happens when the print dialog loads.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "各コントロールへのhん"

    Public Overrides Sub AddHandler_Sub()
        ' Base handlers are attached first; then the page button and the layout handlers are
        ' added. Tab 1 and tab 3 boxes react to SizeChanged, tab 2 boxes to TextChanged.
        MyBase.AddHandler_Sub()

        With クライアントForm

            AddHandler .My提供_計画書PageButton1._MyButtonsClicking, AddressOf クライアントForm_ページ切り替えボタンClicking

            AddHandler .tb解決すべき課題.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tb長期目標.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tb短期目標.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tb本人及び家族の希望.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tbお願い.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tb項目1.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb項目2.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb項目3.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb内容1.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb内容2.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb内容3.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb留意事項1.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb留意事項2.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb留意事項3.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb評価.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab3

        End With

    End Sub

    Private Sub クライアントForm_ページ切り替えボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

        'カテゴリー別共通リストを使って、
        Dim hensyubi As Boolean
        ' Whatever hensyubi holds after the call becomes the change flag; if it is never set, the
        ' flag is False. isCancel is left alone, so the page switch always goes ahead.
        Call カテゴリ別共通リスト_Clicking(hensyubi)

        クライアントForm.My提供_計画書PageButton1.変更フラグ = hensyubi

    End Sub

    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        ' The base runs first, so combos without a Tag keep whatever the base put in them.
        MyBase.bcInitCombo(combo)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        Else
            Dim tmpTagStr As String
            Dim cmbName As String

            tmpTagStr = CType(combo.Tag, String)
            cmbName = combo.Name
            Dim setItems() As String = Nothing

#Region "各コンボに選択肢の挿入"
            With combo

                ' Tags are matched by substring, so one Tag may hit both branches; the later Clear
                ' then leaves only 1 to 10.
                If InStr(tmpTagStr, "作成者") > 0 _
                Or InStr(tmpTagStr, "評価者") > 0 Then
                    .Items.Clear()
                    For Each sv As cデータ_ログイン In mCashManager.mSyokuinJoho
                        ' Only entries that are not Nothing and whose IsYuko is True appear, shown
                        ' as "Sei Mei" with SyokuinCode as the value.
                        If sv Is Nothing = False AndAlso sv.IsYuko = True Then
                            .Items.Add(New cComboData(sv.Sei & " " & sv.Mei, sv.SyokuinCode))
                        End If
                    Next
                End If

                If InStr(tmpTagStr, "報酬区分") > 0 Then
                    .Items.Clear()
                    ' Adds plain Integers 1 through 10, not cComboData items.
                    For i As Integer = 1 To 10
                        .Items.Add(i)
                    Next
                End If

            End With
#End Region

        End If

    End Sub
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        ' Adds nothing to the base behaviour.
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' If the base conversion fails, the time fields are left untouched and False is returned.
        If MyBase.InvokeScreen2Data() = True Then
            With クライアントForm
                ' 時刻
                If .time1.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻1 = Nothing
                Else
                    mData.プログラム_時刻1 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻1, False)
                End If

                If .time2.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻2 = Nothing
                Else
                    mData.プログラム_時刻2 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻2, False)
                End If

                If .Time3.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻3 = Nothing
                Else
                    mData.プログラム_時刻3 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻3, False)
                End If

                If .time4.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻4 = Nothing
                Else
                    mData.プログラム_時刻4 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻4, False)
                End If

                If .time5.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻5 = Nothing
                Else
                    mData.プログラム_時刻5 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻5, False)
                End If

                If .time6.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻6 = Nothing
                Else
                    mData.プログラム_時刻6 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻6, False)
                End If

                If .time7.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻7 = Nothing
                Else
                    mData.プログラム_時刻7 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻7, False)
                End If

                If .time8.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻8 = Nothing
                Else
                    mData.プログラム_時刻8 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻8, False)
                End If

                If .time9.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻9 = Nothing
                Else
                    mData.プログラム_時刻9 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻9, False)
                End If

                If .time10.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻10 = Nothing
                Else
                    mData.プログラム_時刻10 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻10, False)
                End If

                If .time11.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻11 = Nothing
                Else
                    mData.プログラム_時刻11 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻11, False)
                End If

                If .time12.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻12 = Nothing
                Else
                    mData.プログラム_時刻12 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻12, False)
                End If

                If .time13.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻13 = Nothing
                Else
                    mData.プログラム_時刻13 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻13, False)
                End If

                If .time14.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻14 = Nothing
                Else
                    mData.プログラム_時刻14 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻14, False)
                End If

                If .time15.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻15 = Nothing
                Else
                    mData.プログラム_時刻15 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻15, False)
                End If

                If .time16.TextBox1.Text = "  :  " Then
                    mData.プログラム_時刻16 = Nothing
                Else
                    mData.プログラム_時刻16 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム_時刻16, False)
                End If

                If .time開始.TextBox1.Text = "  :  " Then
                    mData.提供開始時刻 = Nothing
                Else
                    ' Start and end times follow the same blank-or-today rule as the program
                    ' times.
                    mData.提供開始時刻 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.提供開始時刻, False)
                End If

                If .time終了.TextBox1.Text = "  :  " Then
                    mData.提供終了時刻 = Nothing
                Else
                    mData.提供終了時刻 = fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.提供終了時刻, False)
                End If
            End With
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub クライアントForm_TextSizeChanged_Tab1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Each group box is made 10 taller than its text box's bottom edge, e.g. text box Top 20
        ' and Height 100 give a box Height of 130.
        Const tb間隔 As Integer = 10

        With クライアントForm
            .gb解決すべき課題.Height = .tb解決すべき課題.Top + .tb解決すべき課題.Height + tb間隔
            .gb本人及び家族の希望.Top = .gb解決すべき課題.Top + .gb解決すべき課題.Height + tb間隔
            .gb本人及び家族の希望.Height = .tb本人及び家族の希望.Top + .tb本人及び家族の希望.Height + tb間隔


            .gb長期目標.Height = .tb長期目標.Top + .tb長期目標.Height + tb間隔
            .gb短期目標.Height = .tb短期目標.Top + .tb短期目標.Height + tb間隔

            Dim goalTop As Integer
            ' Only heights are compared, so the long- and short-term boxes are treated as sharing
            ' the same Top.
            If .gb長期目標.Height > .gb短期目標.Height Then
                goalTop = .gb長期目標.Top + .gb長期目標.Height + tb間隔
            Else
                goalTop = .gb短期目標.Top + .gb短期目標.Height + tb間隔
            End If

            .gbお願い.Top = goalTop
            .gbお願い.Height = .tbお願い.Top + .tbお願い.Height + tb間隔

            Dim fieldKadaiTop As Integer
            ' Picks whichever column ends lower; adding 5 here and 5 again below makes the outer
            ' box 10 past that bottom.
            If .gbお願い.Top + .gbお願い.Height > .gb本人及び家族の希望.Top + .gb本人及び家族の希望.Height Then
                'お願いが下にある
                fieldKadaiTop = .gbお願い.Top + .gbお願い.Height + (tb間隔 \ 2)
            Else
                '本人及び家族の希望が下にある
                fieldKadaiTop = .gb本人及び家族の希望.Top + .gb本人及び家族の希望.Height + (tb間隔 \ 2)
            End If

            .gb援助目標.Height = fieldKadaiTop + (tb間隔 \ 2)

        End With

    End Sub

    Private Sub クライアントForm_TextSizeChanged_Tab2(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Bottom edges of rows 1 and 2, used to place the row that follows each.
        Dim beforeNewLine(2) As Integer
        Dim beforeNewLine2(2) As Integer


        With クライアントForm

            Dim beforeNewLineTb(2) As TransTextbox
            beforeNewLineTb(0) = .tb項目1
            beforeNewLineTb(1) = .tb内容1
            beforeNewLineTb(2) = .tb留意事項1
            ' Each row's three boxes are equalised before their bottoms are read, so the next row
            ' starts below the tallest.
            SetMaxGyo(beforeNewLineTb)

            ' Height / 2 is floating division rounded on assignment to Top, e.g. Top 10 with
            ' Height 45 gives 32.5, which rounds to 32.
            .lbl午前.Top = .tb項目1.Top + (.tb項目1.Height / 2)

            beforeNewLine(0) = .tb項目1.Top + .tb項目1.Height
            beforeNewLine(1) = .tb内容1.Top + .tb内容1.Height
            beforeNewLine(2) = .tb留意事項1.Top + .tb留意事項1.Height

            .tb項目2.Top = Max(beforeNewLine)
            .tb内容2.Top = Max(beforeNewLine)
            .tb留意事項2.Top = Max(beforeNewLine)

            beforeNewLineTb(0) = .tb項目2
            beforeNewLineTb(1) = .tb内容2
            beforeNewLineTb(2) = .tb留意事項2
            SetMaxGyo(beforeNewLineTb)

            .lbl日中.Top = .tb項目2.Top + (.tb項目2.Height / 2)

            beforeNewLine2(0) = .tb項目2.Top + .tb項目2.Height
            beforeNewLine2(1) = .tb内容2.Top + .tb内容2.Height
            beforeNewLine2(2) = .tb留意事項2.Top + .tb留意事項2.Height

            .tb項目3.Top = Max(beforeNewLine2)
            .tb内容3.Top = Max(beforeNewLine2)
            .tb留意事項3.Top = Max(beforeNewLine2)

            beforeNewLineTb(0) = .tb項目3
            beforeNewLineTb(1) = .tb内容3
            beforeNewLineTb(2) = .tb留意事項3
            SetMaxGyo(beforeNewLineTb)

            .lbl午後.Top = .tb項目3.Top + (.tb項目3.Height / 2)

            ' Only the 項目 heights are summed, plus a fixed 90 for padding.
            .gb個別援助内容.Height = .tb項目1.Height + .tb項目2.Height + .tb項目3.Height + 90

        End With

    End Sub

    Private Sub クライアントForm_TextSizeChanged_Tab3(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With クライアントForm
            ' Same fixed 90 padding as the tab 2 group box.
            .gb評価.Height = .tb評価.Height + 90
        End With

    End Sub

    Private Function Max(ByVal i() As Integer) As Integer
        ' Starting from 0 means an empty array or all-negative values return 0, e.g. {120, 95,
        ' 140} gives 140.
        Max = 0

        For j As Integer = 0 To i.Length - 1
            If (i(j) > Max) Then
                Max = i(j)
            End If
        Next

    End Function

    ''' <summary>
    ''' First finds the largest 入力行数, then gives each box that group maximum and calls ChangeHeight,
    ''' e.g. line counts 2, 5 and 3 all become 5.
    ''' </summary>
    Private Sub SetMaxGyo(ByRef tbs() As TransTextbox)

        Dim intTop As Integer = 0
        For Each t As TransTextbox In tbs
            If intTop < t.入力行数 Then
                intTop = t.入力行数
            End If
        Next

        For Each t As TransTextbox In tbs
            t.グループ最大行数 = intTop
            t.ChangeHeight()
        Next

    End Sub

#End Region

End Class

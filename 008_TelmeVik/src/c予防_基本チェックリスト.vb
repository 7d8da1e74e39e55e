''' <summary>
''' Drives the preventive-care basic checklist screen, connecting the form to a data object for
''' DB_TBL_NAME through the base class's Invoke hooks. The constructor builds one control list for
''' both the context menu and the data object, sets the plan-key search format, and takes the
''' selected index from mBrivariaModule. The height and weight boxes feed CalBMI, which fills the
''' BMI label. InvokeScreen2Data copies these values into the txt boxes before the base conversion
''' runs. On save, SaveKoumokuSu tallies the checklist answers into per-category counts, and then
''' the base save runs.
''' </summary>
Public Class c予防_基本チェックリスト
    Inherits Abstract画面_基本_計画書関連

#Region "コンストラクタ"

    Public Sub New()
        MyBase.New()

        ' The field initializer for クライアントForm runs right after MyBase.New, so the form already
        ' exists here. The ignore array holds just the page button control.
        m無視するコントロール = New System.Windows.Forms.Control(0) {}
        m無視するコントロール(0) = クライアントForm.My予防_計画書PageButton1

        ' Handlers are attached before the form is handed to Run and the load-completed flag is
        ' raised.
        Call AddHandler_Sub()
        Run.クライアントForm = クライアントForm

        Run.クライアントFormLoadCompeted = True

        ' The same item list goes to both the context menu setup and the data object, so both work
        ' over one set of controls.
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
        Call mBrivariaModule.SetContextMenu(DB_TBL_NAME, itemList, "")

        mData = New cデータ_予防_基本チェックリスト(itemList, DB_TBL_NAME)

        ' Format string with one placeholder, filled with a plan key to filter rows by FK_計画_基準.
        mFindKey = "[FK_計画_基準] = '{0}'"

        ' Captured once here and written back to the module in クライアントForm_DataListSelected, so the
        ' shared index returns to its value at construction.
        mSelIndex = mBrivariaModule.m予防計画書SelectedIndex
    End Sub
#End Region

#Region "Form関連"
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Private WithEvents クライアントForm As New f予防計画書_基本チェックリスト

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
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property
#End Region

#Region "データサポート関連"
    Public Const DB_TBL_NAME As String = "T_サービス計画_予防_基本チェックリスト"
    Dim mData As cデータ_予防_基本チェックリスト

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property
#End Region

#Region "イベントハンドラ追加関連"
    Public Overrides Sub AddHandler_Sub()
        Call MyBase.AddHandler_Sub()

        AddHandler クライアントForm.My予防_計画書PageButton1._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking
        AddHandler クライアントForm.mtb身長.TextChanged, AddressOf クライアントForm_mtb身長txtChanged
        AddHandler クライアントForm.mtb体重.TextChanged, AddressOf クライアントForm_mtb体重txtChanged
        AddHandler クライアントForm.btnクリア.Click, AddressOf クライアントForm_クリアClick
    End Sub

#End Region

#Region "印刷処理"

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Built from the combo's current index and the FK_計画_基準 of the loaded data.
        m印刷処理クラス = New c印刷_サービス計画_予防サービス計画(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, 画面_DataSelectList.SelectedIndex, mData, mData.FK_計画_基準)
    End Sub

    Dim m印刷処理クラス As c印刷_サービス計画_予防サービス計画
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Ticks and enables the checklist option, so a print dialog opened from this screen always
    ''' includes it.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Dlg印刷_サービス計画_予防サービス計画)
            .chk基本チェックリスト.Checked = True
            .chk基本チェックリスト.Enabled = True
        End With
    End Sub

#End Region

#Region "Invokeメソッド関連"
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        Call MyBase.InvokeEnabledControls(itemList, isEnabled)

        With クライアントForm
            .btn印刷.Enabled = isEnabled
            .mtb身長.Enabled = isEnabled
            .mtb体重.Enabled = isEnabled
            .btnクリア.Enabled = isEnabled
        End With
    End Sub
    ''' <summary>
    ''' Clears the screen-only boxes and the BMI label first, then returns whatever the base clear
    ''' returns.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        With クライアントForm
            .mtb身長.Clear()
            .mtb体重.Clear()
            .lblBMI.Text = ""
        End With

        Return MyBase.InvokeClearData()
    End Function
    ''' <summary>
    ''' Runs after the base handling so the module index is restored last.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        Call MyBase.クライアントForm_DataListSelected(sender, e)
        mBrivariaModule.m予防計画書SelectedIndex = mSelIndex
    End Sub


    ''' <summary>
    ''' The optional parameters are ignored. The list is built from the basic-info table for the
    ''' selected user, with single quotes doubled inside the literal and the highest plan number
    ''' first. The base is then called with its defaults.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        'ビューリスト作成
        mViewList = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1" _
            , String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")) _
            , "[計画書番号] desc", "")

        Call MyBase.InvokeMakeList()
    End Sub

    ''' <summary>
    ''' Display text is the plan number padded to two digits (3 gives "03"), a full-width space, and
    ''' the era-style date. The combo value is PK_計画_基準.
    ''' </summary>
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        With CType(d, cデータ_予防計画書_基本情報1)
            Return New cComboData(Format(.計画書番号, "0#") _
                 & "　" & fc.d日付関係.和暦YMD(.計画基準日, False), CStr(.PK_計画_基準))
        End With
    End Function

    ''' <summary>
    ''' Stored values shorter than 6 characters are left-padded to three integer digits: "55"
    ''' becomes "055", "7" becomes "007", and "160" stays as is. Empty values leave the box
    ''' untouched. Setting Text raises TextChanged, which reruns CalBMI and sets IsUpdate.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        With クライアントForm
            If mData.身長 <> "" Then
                If mData.身長.Length < 6 Then
                    If CType(mData.身長, Integer) < 100 And CType(mData.身長, Integer) >= 10 Then
                        .mtb身長.Text = "0" & mData.身長
                    ElseIf CType(mData.身長, Integer) < 10 Then
                        .mtb身長.Text = "00" & mData.身長
                    Else
                        .mtb身長.Text = mData.身長
                    End If
                Else
                    .mtb身長.Text = mData.身長
                End If
            End If
            If mData.体重 <> "" Then
                If mData.体重.Length < 6 Then
                    If CType(mData.体重, Integer) < 100 And CType(mData.体重, Integer) >= 10 Then
                        .mtb体重.Text = "0" & mData.体重
                    ElseIf CType(mData.体重, Integer) < 10 Then
                        .mtb体重.Text = "00" & mData.体重
                    Else
                        .mtb体重.Text = mData.体重
                    End If
                Else
                    .mtb体重.Text = mData.体重
                End If
            End If
        End With

        Call MyBase.InvokeData2Screen()
    End Sub

    ''' <summary>
    ''' Copies the masked inputs and the BMI label into the txt boxes before the base screen-to-data
    ''' step.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        With クライアントForm
            .txt身長.Text = .mtb身長.Text
            .txt体重.Text = .mtb体重.Text
            .txtBMI.Text = .lblBMI.Text
        End With

        Return MyBase.InvokeScreen2Data()
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        'データベースに対する保存処理を行う

        Call SaveKoumokuSu()
        ' Counts are computed first so they are in mData when the base save writes it.
        Return MyBase.InvokeSaveData(isNew)
    End Function

#End Region

#Region "イベントハンドラ本体"

    ''' <summary>
    ''' The change flag is filled ByRef by カテゴリ別共通リスト_Clicking and passed to the page button.
    ''' isCancel is never set here.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim change As Boolean
        Call カテゴリ別共通リスト_Clicking(change)
        クライアントForm.My予防_計画書PageButton1.変更フラグ = change
    End Sub


    Private Sub クライアントForm_mtb身長txtChanged(ByVal sender As Object, ByVal e As EventArgs)
        Call CalBMI()
        ' Any edit to height or weight marks the screen as changed.
        IsUpdate = True
    End Sub

    Private Sub クライアントForm_mtb体重txtChanged(ByVal sender As Object, ByVal e As EventArgs)
        Call CalBMI()
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Computes BMI as weight in kg divided by the square of height, with height entered in cm and
    ''' divided by 100 to get metres. If either value is non-numeric, the label is blanked.
    ''' </summary>
    Private Sub CalBMI()
        Dim bmi As Double
        With クライアントForm
            If Not IsNumeric(.mtb体重.Text) OrElse Not IsNumeric(.mtb身長.Text) Then
                .lblBMI.Text = ""
                Exit Sub
            End If
            ' Example: weight 50 and height 160 give 50 / (1.6 × 1.6) = 19.53125.
            bmi = CDbl(.mtb体重.Text) / (CDbl(.mtb身長.Text) / 100 * (CDbl(.mtb身長.Text) / 100))
            .lblBMI.Text = CStr(bmi)
            ' The text is cut to its first 4 characters, not rounded, so 19.53125 shows as "19.5".
            If .lblBMI.Text.Length >= 4 Then
                .lblBMI.Text = Mid(.lblBMI.Text, 1, 4)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Blanks all 25 answers plus height and weight in mData, then clears the boxes.
    ''' InvokeData2Screen skips empty height and weight, so those boxes stay empty while the base
    ''' refresh updates the rest.
    ''' </summary>
    Private Sub クライアントForm_クリアClick(ByVal sender As Object, ByVal e As EventArgs)
        With mData
            .質問事項1 = ""
            .質問事項2 = ""
            .質問事項3 = ""
            .質問事項4 = ""
            .質問事項5 = ""
            .質問事項6 = ""
            .質問事項7 = ""
            .質問事項8 = ""
            .質問事項9 = ""
            .質問事項10 = ""
            .質問事項11 = ""
            .質問事項12 = ""
            .質問事項13 = ""
            .質問事項14 = ""
            .質問事項15 = ""
            .質問事項16 = ""
            .質問事項17 = ""
            .質問事項18 = ""
            .質問事項19 = ""
            .質問事項20 = ""
            .質問事項21 = ""
            .質問事項22 = ""
            .質問事項23 = ""
            .質問事項24 = ""
            .質問事項25 = ""
            .身長 = ""
            .体重 = ""
        End With
        With クライアントForm
            .mtb身長.Clear()
            .mtb体重.Clear()
            .lblBMI.Text = ""
        End With
        Call InvokeData2Screen()
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Each category count is reset to 0, then raised by one for each of its questions whose answer
    ''' contains the full-width "１". For example, if answers 1 and 3 contain "１", 生活管理_数 is 2.
    ''' </summary>
    Private Sub SaveKoumokuSu()
        With mData
            .生活管理_数 = 0
            If InStr(.質問事項1, "１") > 0 Then .生活管理_数 = .生活管理_数 + 1
            If InStr(.質問事項2, "１") > 0 Then .生活管理_数 = .生活管理_数 + 1
            If InStr(.質問事項3, "１") > 0 Then .生活管理_数 = .生活管理_数 + 1
            If InStr(.質問事項4, "１") > 0 Then .生活管理_数 = .生活管理_数 + 1
            If InStr(.質問事項5, "１") > 0 Then .生活管理_数 = .生活管理_数 + 1
            .運動不足_数 = 0
            If InStr(.質問事項6, "１") > 0 Then .運動不足_数 = .運動不足_数 + 1
            If InStr(.質問事項7, "１") > 0 Then .運動不足_数 = .運動不足_数 + 1
            If InStr(.質問事項8, "１") > 0 Then .運動不足_数 = .運動不足_数 + 1
            If InStr(.質問事項9, "１") > 0 Then .運動不足_数 = .運動不足_数 + 1
            If InStr(.質問事項10, "１") > 0 Then .運動不足_数 = .運動不足_数 + 1
            ' Nutrition counts question 11 plus a BMI below 18.5.
            .栄養改善_数 = 0
            If InStr(.質問事項11, "１") > 0 Then .栄養改善_数 = .栄養改善_数 + 1
            ' An empty BMI is skipped so that CDbl is never applied to an empty string.
            If .BMI <> "" Then
                If CDbl(mData.BMI) < 18.5 Then .栄養改善_数 = .栄養改善_数 + 1
            End If
            .口腔内_数 = 0
            If InStr(.質問事項13, "１") > 0 Then .口腔内_数 = .口腔内_数 + 1
            If InStr(.質問事項14, "１") > 0 Then .口腔内_数 = .口腔内_数 + 1
            If InStr(.質問事項15, "１") > 0 Then .口腔内_数 = .口腔内_数 + 1
            .閉じこもり_数 = 0
            If InStr(.質問事項16, "１") > 0 Then .閉じこもり_数 = .閉じこもり_数 + 1
            If InStr(.質問事項17, "１") > 0 Then .閉じこもり_数 = .閉じこもり_数 + 1
            .物忘れ_数 = 0
            If InStr(.質問事項18, "１") > 0 Then .物忘れ_数 = .物忘れ_数 + 1
            If InStr(.質問事項19, "１") > 0 Then .物忘れ_数 = .物忘れ_数 + 1
            If InStr(.質問事項20, "１") > 0 Then .物忘れ_数 = .物忘れ_数 + 1
            .うつ_数 = 0
            If InStr(.質問事項21, "１") > 0 Then .うつ_数 = .うつ_数 + 1
            If InStr(.質問事項22, "１") > 0 Then .うつ_数 = .うつ_数 + 1
            If InStr(.質問事項23, "１") > 0 Then .うつ_数 = .うつ_数 + 1
            If InStr(.質問事項24, "１") > 0 Then .うつ_数 = .うつ_数 + 1
            If InStr(.質問事項25, "１") > 0 Then .うつ_数 = .うつ_数 + 1
        End With

    End Sub

#End Region

    ''' <summary>
    ''' This screen always requests the user-information list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

End Class

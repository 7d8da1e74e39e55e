' Print controller for 通所介護 that lets the user print the 通所介護計画書, the 機能訓練計画書 or both, after the
' pages the base print class produces. Create印刷Dialog builds and sizes the dialog, and
' InvokeLoad時Controlセット fills its defaults. InvokeDlg印刷Screen2Field reads the two checkboxes back
' and stores any changed 交付欄 text in 初期値情報. doPrint各計画書毎の印刷 then loads the plan data when needed,
' copies it into a v5 print object through Get通所介護計画書データ_印刷用, and appends the resulting cell lists
' to m印刷処理.PrintDataListOfList.
Imports System.Collections.Generic

Public Class c提供サービス計画書_印刷_通所介護
    Inherits Abstract印刷_サービス計画_提供サービス計画書

    Private Dlg印刷_通所介護 As Dlg提供サービス計画書_印刷_通所介護

    ''' <summary>
    ''' Set on the 通所介護計画書 path of doPrint各計画書毎の印刷 and reused by the 機能訓練計画書 path, which loads it
    ''' only while it is still Nothing.
    ''' </summary>
    Private mデータ_計画書 As cデータ_提供サービス計画書_通所介護計画書
    ''' <summary>
    ''' Both flags are copied from the dialog checkboxes in InvokeDlg印刷Screen2Field and decide which
    ''' documents doPrint各計画書毎の印刷 adds.
    ''' </summary>
    Dim Is印刷対象_通所介護計画書 As Boolean
    Dim Is印刷対象_機能訓練計画書 As Boolean
    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト() As cデータ_基本, _
  ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ, en.サービス種類.通所介護)
    End Sub

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return _
            "通所介護計画書・通所介護機能訓練計画書"
        End Get
    End Property

    Protected Overrides Sub Create印刷Dialog()
        Me.Dlg印刷_通所介護 = New Dlg提供サービス計画書_印刷_通所介護
        With Me.Dlg印刷_通所介護

            ' The consent text box is kept 17 narrower than its container and shifted 2 to the
            ' left, and its input is capped at 35 characters.
            .txt同意欄文章.Parent.Width = 447
            .txt同意欄文章.Width = .txt同意欄文章.Parent.Width - 17
            .txt同意欄文章.Left -= 2
            .txt同意欄文章.MaxLength = 35

            ' The 交付欄 box copies its container width, width, position and length limit from the
            ' consent box set just above, so both fields match; this block must stay after that
            ' one to pick up the adjusted values.
            .txt交付欄の文章.Parent.Width = .txt同意欄文章.Parent.Width
            .txt交付欄の文章.Width = .txt同意欄文章.Width
            .txt交付欄の文章.Left = .txt同意欄文章.Left
            .txt交付欄の文章.MaxLength = .txt同意欄文章.MaxLength
        End With

    End Sub
    Protected Overrides ReadOnly Property Dlg印刷_提供サービス計画() As AbstractDlg印刷_サービス計画_提供サービス計画書
        Get
            Return Me.Dlg印刷_通所介護
        End Get
    End Property

    Protected Overrides Function Create印刷用_データ_基本情報インスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_通所介護
    End Function
    Protected Overrides Property 初期値情報_利用者同意欄文章() As String
        Get
            Return mCashManager.m初期値情報.通所介護計画書_利用者同意欄文章
        End Get
        Set(ByVal Value As String)
            mCashManager.m初期値情報.通所介護計画書_利用者同意欄文章 = Value
        End Set
    End Property

    Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名() As String
        Get
            Return "通所介護計画書_利用者同意欄文章"
        End Get
    End Property

    Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列() As String
        Get
            Return "上記の通所介護計画について説明を受け、同意しました。"
        End Get
    End Property

    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()
        '2009 追加機能訓練計画書印刷
        Is印刷対象_通所介護計画書 = Dlg印刷_通所介護.chk通所介護計画書.Checked
        Is印刷対象_機能訓練計画書 = Dlg印刷_通所介護.chk機能訓練計画書.Checked

        With Me.Dlg印刷_通所介護
            ' Only a changed text is written: the cache is updated and the value is saved under
            ' the 通所介護計画書_交付欄文章 field name, so an unchanged text causes no save.
            If mCashManager.m初期値情報.通所介護計画書_交付欄文章 <> .txt交付欄の文章.Text Then
                With Me
                    mCashManager.m初期値情報.通所介護計画書_交付欄文章 = .Dlg印刷_通所介護.txt交付欄の文章.Text
                    .Save同意欄_交付欄_文章To初期値情報("通所介護計画書_交付欄文章", .Dlg印刷_通所介護.txt交付欄の文章.Text)
                End With
            End If
        End With
    End Sub


    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()

        Me.Dlg印刷_提供サービス計画.chk利用者状況.Checked = True
        With Me.Dlg印刷_通所介護
            .chk通所介護計画書.Checked = True
            .chk機能訓練計画書.Checked = True

            ' An empty cache shows the built-in sentence. On the first print that sentence differs
            ' from the empty cache, so InvokeDlg印刷Screen2Field stores it as the new initial value.
            If mCashManager.m初期値情報.通所介護計画書_交付欄文章 <> "" Then
                .txt交付欄の文章.Text = mCashManager.m初期値情報.通所介護計画書_交付欄文章
            Else
                .txt交付欄の文章.Text = "上記通所介護計画書の内容を説明し、交付しました。"
            End If
        End With

    End Sub
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        MyBase.doPrint各計画書毎の印刷(arg印刷データ)

        Dim mCurrent印刷データ As New List(Of c印刷_Cell)
        Dim printWidth As Integer = m印刷処理.PrintableSize.Width
        If Me.Is印刷対象_通所介護計画書 Then
            ' A plan object already handed to this printer is reused. Otherwise the plan is loaded
            ' by its FK_計画基準; for example, key 12 gives the filter [FK_計画基準] = 12.
            If TypeOf PrintTargetData Is cデータ_提供サービス計画書_通所介護計画書 Then
                Me.mデータ_計画書 = DirectCast(PrintTargetData, cデータ_提供サービス計画書_通所介護計画書)
            Else
                Me.mデータ_計画書 = New cデータ_提供サービス計画書_通所介護計画書
                Me.mデータ_計画書.LoadData("", String.Format("[FK_計画基準] = {0}", mKeyOf関連データ), "")
            End If
            ' A fresh v5 print object is built from the plan and fills mCurrent印刷データ, and that
            ' whole list is appended as one entry.
            With Me.Get通所介護計画書データ_印刷用
                .PrintKeikakusyo(Me.データ_基本情報, printWidth, mCurrent印刷データ, Me.Is題名に介護予防をつける)
                m印刷処理.PrintDataListOfList.Add(mCurrent印刷データ)
            End With

        End If
        '2009 追加機能訓練計画書印刷
        If Is印刷対象_機能訓練計画書 Then
            ' When only the 機能訓練計画書 is selected, the plan has not been loaded yet, and it is
            ' needed below for the user key.
            If Me.mデータ_計画書 Is Nothing Then
                Me.mデータ_計画書 = New cデータ_提供サービス計画書_通所介護計画書
                Me.mデータ_計画書.LoadData("", String.Format("[FK_計画基準] = {0}", Me.mKeyOf関連データ), "")
            End If
            c提供サービス計画_機能訓練計画書.s_CreateDictionary訓練内容マスター()
            Dim data訓練計画書 As cデータ_提供サービス計画_機能訓練計画01_基本 = Nothing
            If TypeOf PrintTargetData Is cデータ_提供サービス計画_機能訓練計画01_基本 Then
                data訓練計画書 = DirectCast(PrintTargetData, cデータ_提供サービス計画_機能訓練計画01_基本)
                If "" = data訓練計画書.FK_利用者 Then
                    data訓練計画書.FK_利用者 = Me.mデータ_計画書.FK_利用者
                End If
            Else
                ' Plans for this user and 計画基準 are read with single quotes in the user key
                ' doubled; each row replaces the previous object, so the last row returned is
                ' printed.
                For Each adoObj As cAdo In New SelectAll(cデータ_提供サービス計画_機能訓練計画01_基本.TBL_NAME,
                    String.Format("[FK_利用者] = '{0}' And [FK_計画基準] = '{1}'", Replace(Me.mFK_利用者, "'", "''"), Me.mKeyOf関連データ), "", AdoObj_Seq)
                    data訓練計画書 = New cデータ_提供サービス計画_機能訓練計画01_基本
                    data訓練計画書.LoadData_Ado(adoObj)
                Next
            End If
            ' With no stored plan, a blank one carrying only the user key is printed.
            If data訓練計画書 Is Nothing Then
                data訓練計画書 = New cデータ_提供サービス計画_機能訓練計画01_基本
                data訓練計画書.FK_利用者 = mFK_利用者
            End If
            If data訓練計画書 IsNot Nothing Then
                Dim print機能訓練計画書 As New c印刷_機能訓練計画書(Me.データ_基本情報,
                                                    data訓練計画書, PropRes.印刷設定_居宅サービス計画_枠外作成年月日)
                ' The 機能訓練計画書 starts at a fixed top of 2350 and is 50 narrower than the printable
                ' width; tmpTop is then handed on to the consent block.
                Dim tmpTop As Integer = 2350
                print機能訓練計画書.doPrint機能訓練計画書(m印刷処理.PrintDataListOfList, tmpTop, printWidth - 50)

                ' The consent and 交付 block goes into the last list of PrintDataListOfList, taken
                ' after the 機能訓練計画書 call, with the 機能訓練 flag raised on the v5 object while it
                ' runs.
                Me.Get通所介護計画書データ_印刷用.PrintBody同意欄_交付欄_機能訓練計画書印刷用(m印刷処理.PrintDataListOfList(m印刷処理.PrintDataListOfList.Count - 1), tmpTop _
                , printWidth)

            End If

        End If

    End Sub
    ''' <summary>
    ''' Requires mデータ_計画書 to be set, which both print paths ensure before calling. Each call returns
    ''' a new object with fields copied one-to-one: 援助内容 items 1, 2 and 3 map to 午前, 日中 and 午後, and
    ''' 報酬区分1 and 2 map to the minimum and maximum time.
    ''' </summary>
    Private Function Get通所介護計画書データ_印刷用() As cデータ_提供サービス計画書_通所介護計画書v5
        Dim data通所介護計画書 As New cデータ_提供サービス計画書_通所介護計画書v5
        With data通所介護計画書
            .FK_利用者 = Me.mデータ_計画書.FK_利用者
            .利用者名 = Me.mデータ_計画書.利用者_氏名
            .作成年月日 = Me.mデータ_計画書.作成日
            .作成者名 = Me.mデータ_計画書.作成者

            .解決すべき課題 = Me.mデータ_計画書.援助目標データ.解決すべき課題
            .長期目標 = Me.mデータ_計画書.援助目標データ.長期目標
            .短期目標 = Me.mデータ_計画書.援助目標データ.短期目標
            .本人家族の希望 = Me.mデータ_計画書.援助目標データ.本人家族の希望
            .お願い = Me.mデータ_計画書.援助目標データ.お願い

            .送り_有無 = Me.mデータ_計画書.送り
            .迎え_有無 = Me.mデータ_計画書.迎え
            .プログラム_時刻1 = Me.mデータ_計画書.プログラム時間1
            .プログラム_時刻2 = Me.mデータ_計画書.プログラム時間2
            .プログラム_時刻3 = Me.mデータ_計画書.プログラム時間3
            .プログラム_時刻4 = Me.mデータ_計画書.プログラム時間4
            .プログラム_時刻5 = Me.mデータ_計画書.プログラム時間5
            .プログラム_時刻6 = Me.mデータ_計画書.プログラム時間6
            .プログラム_時刻7 = Me.mデータ_計画書.プログラム時間7
            .プログラム_時刻8 = Me.mデータ_計画書.プログラム時間8
            .プログラム_時刻9 = Me.mデータ_計画書.プログラム時間9
            .プログラム_時刻10 = Me.mデータ_計画書.プログラム時間10
            .プログラム_時刻11 = Me.mデータ_計画書.プログラム時間11
            .プログラム_時刻12 = Me.mデータ_計画書.プログラム時間12
            .プログラム_時刻13 = Me.mデータ_計画書.プログラム時間13
            .プログラム_時刻14 = Me.mデータ_計画書.プログラム時間14
            .プログラム_時刻15 = Me.mデータ_計画書.プログラム時間15
            .プログラム_時刻16 = Me.mデータ_計画書.プログラム時間16
            .プログラム_内容1 = Me.mデータ_計画書.プログラム内容1
            .プログラム_内容2 = Me.mデータ_計画書.プログラム内容2
            .プログラム_内容3 = Me.mデータ_計画書.プログラム内容3
            .プログラム_内容4 = Me.mデータ_計画書.プログラム内容4
            .プログラム_内容5 = Me.mデータ_計画書.プログラム内容5
            .プログラム_内容6 = Me.mデータ_計画書.プログラム内容6
            .プログラム_内容7 = Me.mデータ_計画書.プログラム内容7
            .プログラム_内容8 = Me.mデータ_計画書.プログラム内容8
            .プログラム_内容9 = Me.mデータ_計画書.プログラム内容9
            .プログラム_内容10 = Me.mデータ_計画書.プログラム内容10
            .プログラム_内容11 = Me.mデータ_計画書.プログラム内容11
            .プログラム_内容12 = Me.mデータ_計画書.プログラム内容12
            .プログラム_内容13 = Me.mデータ_計画書.プログラム内容13
            .プログラム_内容14_旧昼食 = Me.mデータ_計画書.プログラム内容14_旧昼食
            .項目_午前 = Me.mデータ_計画書.援助内容データ.項目1
            .項目_日中 = Me.mデータ_計画書.援助内容データ.項目2
            .項目_午後 = Me.mデータ_計画書.援助内容データ.項目3
            .内容_午前 = Me.mデータ_計画書.援助内容データ.内容1
            .内容_日中 = Me.mデータ_計画書.援助内容データ.内容2
            .内容_午後 = Me.mデータ_計画書.援助内容データ.内容3
            .留意事項_午前 = Me.mデータ_計画書.援助内容データ.留意事項1
            .留意事項_日中 = Me.mデータ_計画書.援助内容データ.留意事項2
            .留意事項_午後 = Me.mデータ_計画書.援助内容データ.留意事項3

            .提供開始時刻 = Me.mデータ_計画書.提供時間開始
            .提供終了時刻 = Me.mデータ_計画書.提供時間終了
            .報酬区分_最低時間 = Me.mデータ_計画書.報酬区分1
            .報酬区分_最高時間 = Me.mデータ_計画書.報酬区分2
            .Is利用予定_月 = Me.mデータ_計画書.利用予定_月
            .Is利用予定_火 = Me.mデータ_計画書.利用予定_火
            .Is利用予定_水 = Me.mデータ_計画書.利用予定_水
            .Is利用予定_木 = Me.mデータ_計画書.利用予定_木
            .Is利用予定_金 = Me.mデータ_計画書.利用予定_金
            .Is利用予定_土 = Me.mデータ_計画書.利用予定_土
            .Is利用予定_日 = Me.mデータ_計画書.利用予定_日
            .評価年月日 = Me.mデータ_計画書.評価年月日
            .評価者名 = Me.mデータ_計画書.評価者
            .評価 = Me.mデータ_計画書.評価
        End With
        Return data通所介護計画書
    End Function
End Class

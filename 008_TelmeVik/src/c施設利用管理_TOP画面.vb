' Builds the facility-use management top screen, which has two same-sized overlapping panels: a
' statistics page with pie charts and a function-description page with an image. The constructor
' lays out the panels, styles the two page buttons, registers their handlers and may force page 1.
' On program start, calc統計情報 fills the five count fields before dispPage runs, because showPage
' reads those fields. Each button click sets PageNo to 0 or 1 and calls dispPage, which updates
' the buttons, sends the other panel to the back and then calls showPage.
Option Strict Off
Option Explicit On
Imports en = TelmeVik.CommonConst.Enum_

Public Class c施設利用管理_TOP画面
    Inherits c画面_基本


    ''' <summary>
    ''' The five counts are filled ByRef by c統計情報.Sum合計_施設_問合せ情報. Phone, visit and other make up the
    ''' method chart; processed and needs-reply make up the result chart.
    ''' </summary>
    Public 人数_電話 As Integer
    Public 人数_来所 As Integer
    Public 人数_その他 As Integer
    Public 人数_要回答 As Integer
    Public 人数_処理済 As Integer

    ''' <summary>
    ''' The form is created in the constructor and released by クライアントForm_Nothing, after which the
    ''' visibility handler does nothing.
    ''' </summary>
    Private WithEvents クライアントForm As f施設利用管理_TOP画面

    Public Sub New()
        クライアントForm = New f施設利用管理_TOP画面()
        初期処理前_コントロール非表示()
        With クライアントForm
            c統計情報.Clear数値項目_デザイン値(.zBase統計情報)
            ' The description panel copies this rectangle, so sending one panel to the back shows
            ' the other in the same place.
            .zBase統計情報.Width = 1020
            .zBase統計情報.Height = 667
            .zBase統計情報.Top = 0
            .zBase統計情報.Left = 0
            .zBase機能説明.Width = .zBase統計情報.Width
            .zBase機能説明.Height = .zBase統計情報.Height
            .zBase機能説明.Top = .zBase統計情報.Top
            .zBase機能説明.Left = .zBase統計情報.Left

            .PictureBox1.Image = My.Resources.BK_居住_J2_入居管理_機能説明
            If Is居住モード Then
                PageNo = 1  '機能説明
                .btn表示内容_機能説明.Visible = False
                .btn表示内容_統計情報.Visible = False
            Else
                ' The disabled colours are copied from the selected colours because dispPage
                ' disables the selected button; without this copy, the current page's button would
                ' look greyed out instead of selected.
                With .btn表示内容_機能説明
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                End With
                With .btn表示内容_統計情報
                    If IsUser統計情報_アセスメント Then
                        ._My無効_文字色 = ._My選択中_文字色
                        ._My無効_表面色 = ._My選択中_表面色
                        ._My無効_左上枠色 = ._My選択中_左上枠色
                        ._My無効_右下枠色 = ._My選択中_右下枠色
                    Else
                        ' Without this permission the statistics button stays disabled with its
                        ' default disabled colours, and the screen opens on the description page.
                        .Enabled = False
                        PageNo = 1  '機能説明
                    End If
                End With
            End If
        End With


        AddHandler_Sub()

        'クライアントFormロード状態を設定
        Run.クライアントForm = クライアントForm
        ' The load-state flags are set before CreateControlList runs.
        Run.クライアントFormLoadCompeted = True
        MyBase.CreateControlList()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' Counts must be computed before dispPage, because showPage reads them to draw page 0.
        calc統計情報()

        dispPage(PageNo)

        Dim pList As List(Of Control) = Nothing
        初期処理前_コントロール全表示(pList)
    End Sub

    Private Sub calc統計情報()
        c統計情報.Sum合計_施設_問合せ情報(人数_電話, 人数_来所, 人数_その他, 人数_要回答, 人数_処理済)
    End Sub


    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function

    '-------------------------------------------------------------
    '画面切替
    '-------------------------------------------------------------
    Private Sub クライアントForm_最小化(sender As Object, e As System.EventArgs)
        ' The empty branch ignores visibility changes that arrive after the form has been
        ' released.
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
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_統計情報._MyClick, AddressOf クライアントForm_btn統計情報Click
        End With
    End Sub
    Private Sub クライアントForm_btn機能説明Click(sender As Object, e As System.EventArgs)
        PageNo = 1
        dispPage(PageNo)
    End Sub

    Private Sub クライアントForm_btn統計情報Click(sender As Object, e As System.EventArgs)
        PageNo = 0
        dispPage(PageNo)
    End Sub

    ''' <summary>
    ''' Page 0 selects statistics and page 1 selects the description. Each case sets the matching
    ''' button as selected and disabled, which prevents a repeat click, and sends the other panel
    ''' behind.
    ''' </summary>
    Private Sub dispPage(pNo As Integer)
        With クライアントForm
            Select Case pNo
                Case 0  '統計情報

                    'ボタン色変更
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = False
                        .Enabled = True
                        .Refresh()
                    End With

                    .zBase機能説明.SendToBack()
                Case 1  '機能説明

                    'ボタン色変更
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = False
                        ' This keeps the permission rule from the constructor, so switching to the
                        ' description never unlocks statistics.
                        If IsUser統計情報_アセスメント Then .Enabled = True Else .Enabled = False
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With

                    .zBase統計情報.SendToBack()
            End Select

            ' Brings the buttons' container in front of both panels so the buttons stay visible
            ' after the SendToBack calls.
            .btn表示内容_機能説明.Parent.BringToFront()

            showPage(pNo)
        End With
    End Sub

    Private Sub showPage(pNo As Integer)
        With クライアントForm
            ' Page 1 only shows the static image, so nothing is drawn for it.
            If 0 = pNo Then
                .lbl総合計.Visible = True
                ' Example: phone 1000, visit 200, other 34 gives "1,234 件".
                .lbl総合計.Text = c統計情報.EditNum(人数_電話 + 人数_来所 + 人数_その他, "#,##0", " 件")
                ' The arrays line up by index: value i goes with label i, colour i and the second
                ' label i.
                c統計情報.Draw円グラフと統計情報(.My円グラフ_施設_問合せ_方法, _
                                                  New Integer() {人数_電話, 人数_来所, 人数_その他}, _
                                                  New Label() {.Label58, .Label56, .Label54}, _
                                                  New System.Drawing.Color() {.Panel5.BackColor, .Panel6.BackColor, .Panel7.BackColor}, _
                                                  New Label() {.Label66, .Label64, .Label62}, _
                                                  "", "")
                c統計情報.Draw円グラフと統計情報(.My円グラフ_施設_問合せ_対応結果, _
                                                New Integer() {人数_処理済, 人数_要回答}, _
                                                New Label() {.Label95, .Label93}, _
                                                New System.Drawing.Color() {.Panel20.BackColor, .Panel21.BackColor}, _
                                                New Label() {.Label97, .Label101}, _
                                                "", "")
            End If
        End With
    End Sub


    '-------------------------------------------------------------
    '共通リスト
    '-------------------------------------------------------------
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)
    End Sub

    ''' <summary>
    ''' The category list is hidden because the override below returns リスト表示なし.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        'リスト非表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class

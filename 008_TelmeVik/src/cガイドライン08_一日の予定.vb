' Builds and drives a daily-schedule screen of 48 generated rows, each a set of four history
' combos and a mark toggle, on top of the shared assessment guideline base. The constructor
' generates the rows with MakeControls before wiring handlers and building the control list. Data
' moves between the rows and five multi-line text boxes on the form. InvokeData2Screen splits each
' box on vbCr into the rows after the base load, and InvokeScreen2Data joins the rows back into
' the boxes before the base call. Saving first stores each combo's history, then defers to the
' base save.
Imports System.Windows.Forms
Public Class cガイドライン08_一日の予定
    Inherits Abstractアセスメント_ガイドライン
    Private WithEvents クライアントForm As fガイドライン08_一日の予定
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン08_一日の予定"
    Dim mData As cデータ_ガイドライン08_１日の予定

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ガイドラインボタン As Myガイドラインボタン
        Get
            Return クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList As ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList As ComboBox
        Get
            Return クライアントForm.cmb認定調査実施日
        End Get
    End Property

    ''' <summary>
    ''' Rows are generated under a wait cursor before AddHandler_Sub and CreateControlList, so the
    ''' generated controls already exist when the list for the context menu and data object is
    ''' built.
    ''' </summary>
    Sub New()
        クライアントForm = New fガイドライン08_一日の予定
        クライアントForm.Cursor = Cursors.WaitCursor
        MakeControls()
        クライアントForm.Cursor = Cursors.Default
        AddHandler_Sub()


        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim mList As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, mList, "")
        mData = New cデータ_ガイドライン08_１日の予定(mList, DB_TBL_NAME)


    End Sub

    Public Overrides ReadOnly Property PropData As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property

    ''' <summary>
    ''' PanelScroll holds the generated time labels; it is switched together with the print button
    ''' and the survey-date combo.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With クライアントForm
            .btn印刷.Enabled = isEnabled
            .cmb認定調査実施日.Enabled = isEnabled
            .PanelScroll.Enabled = isEnabled
        End With
    End Sub

    Private Sub MakeControls()
        ' Entries 1 to 24 hold hour labels starting at 04:00. Any i up to 21 gives i+3, so 1 is
        ' 04:00 and 21 is 24:00, while 22 to 24 wrap to 01:00 to 03:00. Entry 0 is never used.
        Dim timeStr(24) As String
        For i As Integer = 1 To 24
            If i > 21 Then
                timeStr(i) = String.Format("{0}:00", Format(i - 21, "0#"))
            Else
                timeStr(i) = String.Format("{0}:00", Format(i + 3, "0#"))
            End If

        Next i


        With クライアントForm
            Dim cTop As Integer = 8
            Dim Left_ As Integer = 0
            Dim Cnt As Integer = 0
            ' Builds 48 rows, placing five controls left to right by the running Left_. The rhythm
            ' combo sits at 0 (width 186), then the self-done combo at 186, the family combo at
            ' 370, the service combo at 467 and the mark toggle at 562. Each row moves down by the
            ' first combo's height.
            For i As Integer = 1 To 16 * 3


                Dim HistCom As New MyHistoryCombo
                With HistCom
                    .Name = "本人の生活リズム_" & i
                    .BackColor = Color.White
                    .Left = 0
                    .Top = cTop
                    .Width = 186
                    Left_ = .Width
                    ._Myかな漢字モード = True
                    ._MyMax漢字文字数 = 13
                    ._Myヒストリ項目名 = "ガイドライン_c07サービスリスト"
                    AddHandler .ComboBox1.TextChanged, AddressOf Event_値変更

                End With
                .PanelMain.Controls.Add(HistCom)

                Dim Lbl As New Label
                With Lbl
                    ' Only odd rows get a time label, and Cnt advances once per two rows, so the
                    ' 48 rows carry all 24 labels; for example, row 1 shows 04:00 and row 3 shows
                    ' 05:00.
                    If i Mod 2 = 1 Then
                        Cnt += 1
                        .Text = timeStr(Cnt)
                    End If
                    .Left = 25
                    .Top = cTop - 3
                    .AutoSize = True

                    .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                End With
                ' The label goes on PanelScroll, not PanelMain, so it is not among the controls
                ' the data methods scan.
                If i Mod 2 = 1 Then .PanelScroll.Controls.Add(Lbl)

                Dim HistCom_w As New MyHistoryCombo
                With HistCom_w
                    .Name = "本人が自分でしていること_" & i
                    .BackColor = Color.White
                    .Left = Left_
                    .Top = cTop
                    .Width = 184
                    Left_ += .Width
                    ._Myかな漢字モード = True
                    ._MyMax漢字文字数 = 13
                    ._Myヒストリ項目名 = "ガイドライン_1日の予定_本人が自分でしていること"
                    AddHandler .ComboBox1.TextChanged, AddressOf Event_値変更
                End With
                .PanelMain.Controls.Add(HistCom_w)

                Dim HistCom_s As New MyHistoryCombo
                With HistCom_s
                    .Name = "家族実施_" & i
                    .BackColor = Color.White
                    .Left = Left_
                    .Top = cTop
                    .Width = 97
                    Left_ += .Width

                    ._Myかな漢字モード = True
                    ._MyMax漢字文字数 = 6
                    ._Myヒストリ項目名 = "ガイドライン_1日の予定_家族実施"
                    AddHandler .ComboBox1.TextChanged, AddressOf Event_値変更
                End With
                .PanelMain.Controls.Add(HistCom_s)

                Dim HistCom_k As New MyHistoryCombo
                With HistCom_k
                    .Name = "サービス実施_" & i
                    .BackColor = Color.White
                    .Left = Left_
                    .Top = cTop
                    .Width = 95
                    Left_ += .Width
                    ._Myかな漢字モード = True
                    ._MyMax漢字文字数 = 6
                    ._Myヒストリ項目名 = "ガイドライン_1日の予定_サービス実施"
                    AddHandler .ComboBox1.TextChanged, AddressOf Event_値変更
                End With
                .PanelMain.Controls.Add(HistCom_k)

                ' The toggle offers a blank, ○ or ●, and its edits are reported through _MyChanged
                ' rather than TextChanged.
                Dim Tgl_Time As New MyToggleList
                With Tgl_Time
                    .Name = "要援助_" & i

                    .Left = Left_
                    .Top = cTop
                    .Height = HistCom.Height
                    .Width = 116
                    .ComboBox1.Items.Add("")
                    .ComboBox1.Items.Add("○")
                    .ComboBox1.Items.Add("●")
                    AddHandler ._MyChanged, AddressOf Event_値変更
                End With
                .PanelMain.Controls.Add(Tgl_Time)

                cTop += HistCom.Height

            Next
        End With


    End Sub

    ''' <summary>
    ''' The base load runs first, and the five text boxes are read after it. Writing combo texts
    ''' raises TextChanged, which MakeControls wired to Event_値変更, so the change flag is reset at
    ''' the end.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        With クライアントForm
            ' Each box holds one line per row separated by vbCr. The split result goes through
            ' fc.s文字関係.RedimPreserve with 47 before line n is written to row n.
            Dim Zege() As String = fc.s文字関係.RedimPreserve(Split(.txt01_本人の生活リズム.Text, vbCr), 47)
            Dim Cnt As Integer = 0
            For Each tmp As String In Zege
                Cnt += 1
                For Each Com As Control In .PanelMain.Controls
                    If TypeOf Com Is MyHistoryCombo Then
                        Dim HistCom As MyHistoryCombo = Com
                        ' InStr matches by substring, so count 1 also writes rows 10 to 19. Those
                        ' rows are written again when the count reaches 10 to 19, so the count
                        ' must keep rising for each row to end with its own line.
                        If InStr(HistCom.Name, "本人の生活リズム_" & Cnt) > 0 Then
                            HistCom.ComboBox1.Text = tmp
                        End If
                    End If
                Next
            Next

            Zege = fc.s文字関係.RedimPreserve(Split(.txt02_本人が自分でしていること.Text, vbCr), 47)
            Cnt = 0
            For Each tmp As String In Zege
                Cnt += 1
                For Each Com As Control In .PanelMain.Controls
                    If TypeOf Com Is MyHistoryCombo Then
                        Dim HistCom As MyHistoryCombo = Com
                        If InStr(HistCom.Name, "本人が自分でしていること_" & Cnt) > 0 Then
                            HistCom.ComboBox1.Text = tmp
                        End If
                    End If
                Next
            Next
            Zege = fc.s文字関係.RedimPreserve(Split(.txt03_家族実施.Text, vbCr), 47)
            Cnt = 0
            For Each tmp As String In Zege
                Cnt += 1
                For Each Com As Control In .PanelMain.Controls
                    If TypeOf Com Is MyHistoryCombo Then
                        Dim HistCom As MyHistoryCombo = Com
                        If InStr(HistCom.Name, "家族実施_" & Cnt) > 0 Then
                            HistCom.ComboBox1.Text = tmp
                        End If
                    End If
                Next
            Next
            Zege = fc.s文字関係.RedimPreserve(Split(.txt04_サービス実施.Text, vbCr), 47)
            Cnt = 0
            For Each tmp As String In Zege
                Cnt += 1
                For Each Com As Control In .PanelMain.Controls
                    If TypeOf Com Is MyHistoryCombo Then
                        Dim HistCom As MyHistoryCombo = Com
                        If InStr(HistCom.Name, "サービス実施_" & Cnt) > 0 Then
                            HistCom.ComboBox1.Text = tmp
                        End If
                    End If
                Next
            Next
            Zege = fc.s文字関係.RedimPreserve(Split(.txt05_要援助.Text, vbCr), 47)
            Cnt = 0
            For Each tmp As String In Zege
                Cnt += 1
                For Each Com As Control In .PanelMain.Controls
                    If TypeOf Com Is MyToggleList Then
                        Dim tgl As MyToggleList = Com
                        If InStr(tgl.Name, "要援助_" & Cnt) > 0 Then
                            ' A line containing ○ or ● shows just that mark even if other
                            ' characters surround it; any other line is shown as it is.
                            If InStr(tmp, "○") > 0 Then
                                tgl.ComboBox1.Text = "○"
                            ElseIf InStr(tmp, "●") > 0 Then
                                tgl.ComboBox1.Text = "●"
                            Else
                                tgl.ComboBox1.Text = tmp
                            End If

                        End If
                    End If
                Next
            Next


        End With
        '変更フラグリセット
        IsUpdate = False
    End Sub


    ''' <summary>
    ''' Each box is rebuilt from scratch by joining the text of every matching control, each
    ''' followed by vbCr. Controls are taken in the order they were added to PanelMain, which is row
    ''' order, so 48 rows give 48 lines and a trailing vbCr. The boxes are filled before the base
    ''' step runs.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        With クライアントForm
            .txt01_本人の生活リズム.Text = ""
            For Each Com As Control In .PanelMain.Controls
                If TypeOf Com Is MyHistoryCombo Then
                    Dim HistCom As MyHistoryCombo = Com
                    ' Unlike the load side, matching here uses only the name prefix, so it takes
                    ' every row of that column.
                    If InStr(HistCom.Name, "本人の生活リズム") > 0 Then
                        .txt01_本人の生活リズム.Text &= HistCom.ComboBox1.Text & vbCr
                    End If
                End If
            Next

            .txt02_本人が自分でしていること.Text = ""
            For Each Com As Control In .PanelMain.Controls
                If TypeOf Com Is MyHistoryCombo Then
                    Dim HistCom As MyHistoryCombo = Com
                    If InStr(HistCom.Name, "本人が自分でしていること") > 0 Then
                        .txt02_本人が自分でしていること.Text &= HistCom.ComboBox1.Text & vbCr
                    End If
                End If
            Next

            .txt03_家族実施.Text = ""
            For Each Com As Control In .PanelMain.Controls
                If TypeOf Com Is MyHistoryCombo Then
                    Dim HistCom As MyHistoryCombo = Com
                    If InStr(HistCom.Name, "家族実施") > 0 Then
                        .txt03_家族実施.Text &= HistCom.ComboBox1.Text & vbCr
                    End If
                End If
            Next

            .txt04_サービス実施.Text = ""
            For Each Com As Control In .PanelMain.Controls
                If TypeOf Com Is MyHistoryCombo Then
                    Dim HistCom As MyHistoryCombo = Com
                    If InStr(HistCom.Name, "サービス実施") > 0 Then
                        .txt04_サービス実施.Text &= HistCom.ComboBox1.Text & vbCr
                    End If
                End If
            Next

            .txt05_要援助.Text = ""
            For Each Com As Control In .PanelMain.Controls
                If TypeOf Com Is MyToggleList Then
                    Dim tgl As MyToggleList = Com
                    If InStr(tgl.Name, "要援助") > 0 Then
                        .txt05_要援助.Text &= tgl.ComboBox1.Text & vbCr
                    End If
                End If
            Next
        End With

        Return MyBase.InvokeScreen2Data()
    End Function

    ''' <summary>
    ''' Histories are stored before the base save, whether or not that save succeeds.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        SaveHistory()
        Return MyBase.InvokeSaveData(isNew)
    End Function

    Private Sub SaveHistory()
        With クライアントForm
            ' Every MyHistoryCombo on PanelMain stores its history, across all four columns, while
            ' the toggles are skipped.
            For Each Com As Control In .PanelMain.Controls
                If TypeOf Com Is MyHistoryCombo Then
                    Dim HistCom As MyHistoryCombo = Com
                    HistCom._Myデータ保存("")
                End If
            Next
        End With

    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class

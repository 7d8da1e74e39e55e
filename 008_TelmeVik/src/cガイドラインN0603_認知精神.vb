' Shows the cognition and mental-behaviour section of an assessment guideline screen. The
' constructor builds the form and hands the form's control list to a data object bound to table
' DB_TBL_NAME. 認定調査Data2Screen turns the numeric survey codes for items 3-1..3-9 and 4-1..4-15
' into caption text by position, so the label array, the code array and the case ranges must stay
' in the same order. InvokeClearData empties what 認定調査Data2Screen fills. Because the note boxes
' are appended to rather than replaced, a clear has to come between two loads or the notes repeat.
Imports System.Drawing

Public Class cガイドラインN0603_認知精神
    Inherits Abstractアセスメント_ガイドライン

#Region "プロパテイ"
    ''' <summary>
    ''' WithEvents, so assigning the form hooks any Handles-based handlers on it and setting it to
    ''' Nothing in クライアントForm_Nothing unhooks them. The 画面_ properties below dereference it and are
    ''' usable only while it is set.
    ''' </summary>
    Private WithEvents クライアントForm As fガイドラインN0603_認知精神
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン0603_認知精神"
    Private mData As cデータ_ガイドラインN0603_認知精神
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ガイドラインボタン() As Myガイドラインボタン
        Get
            Return Me.クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb認定調査実施日
        End Get
    End Property
#End Region

#Region " コンストラクタ "
    Sub New()

        MyBase.New()

        ' The form is created first because Run.クライアントForm receives it below and the label array
        ' is filled from its fields.
        Me.クライアントForm = New fガイドラインN0603_認知精神
        Me.AddHandler_Sub()   '各クライアントフォームLoad_Main でAddHandler removeHandlerを行う
        '------------------------------------------------------------------
        '以下は、テンプレ                                    変数名は、mData
        '------------------------------------------------------------------1
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        '-------------------------------------------------------------------2
        Dim ctls As List(Of cItemData) = MyBase.CreateControlList()
        Call mBrivariaModule.SetContextMenu(cガイドラインN0603_認知精神.DB_TBL_NAME, ctls, "")
        mData = New cデータ_ガイドラインN0603_認知精神(ctls, cガイドラインN0603_認知精神.DB_TBL_NAME)
        '-------------------------------------------------------------------3
        With Me.クライアントForm
            ' There are 24 labels: 9 for items 3-1..3-9, then 15 for 4-1..4-15. Index i here must
            ' be the same item as sXX(i) in 認定調査Data2Screen, which writes albl(i) by position.
            Me.albl = New Label() _
            {.lbl3_1, .lbl3_2, .lbl3_3, .lbl3_4, .lbl3_5, .lbl3_6, .lbl3_7, .lbl3_8, .lbl3_9 _
              , .lbl4_1, .lbl4_2, .lbl4_3, .lbl4_4, .lbl4_5, .lbl4_6, .lbl4_7, .lbl4_8, .lbl4_9, .lbl4_10, .lbl4_11, .lbl4_12, .lbl4_13, .lbl4_14, .lbl4_15 _
            }
        End With
        '
    End Sub
#End Region

#Region " 画面設定とデータの授受 "
    Dim albl() As Label
    Public Overrides ReadOnly Property PropData() As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)

        ' Combos without a Tag are left untouched. The Tag is matched by substring, and InStr
        ' gives 0 when the text is absent, so only tags containing 相談受付者_担当者ID fill anything.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Return

        Dim sTAG As String = CType(combo.Tag, String)
        Dim sName As String = combo.Name
        Dim arySql() As String = Nothing '複数テーブル作るもの用
        Select Case True
            Case InStr(sTAG, "相談受付者_担当者ID") > 0
                With combo
                    ' Items are cleared first so repeated calls don't stack duplicates. Nothing
                    ' entries are skipped, and only staff with IsYuko set are added, shown as Sei
                    ' and Mei joined by a space with SyokuinCode as the value.
                    .Items.Clear()
                    Dim wKamoku As cデータ_ログイン
                    For Each wKamoku In mCashManager.mSyokuinJoho
                        If wKamoku Is Nothing Then Continue For
                        If wKamoku.IsYuko Then .Items.Add(New cComboData(wKamoku.Sei & " " & wKamoku.Mei, wKamoku.SyokuinCode))
                    Next
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Clears the base data first, then both note boxes and every label in albl, so a following
    ''' 認定調査Data2Screen starts from empty text.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        With Me.クライアントForm
            .txt特記_精神.Text = ""
            .txt特記_認知.Text = ""
        End With
        Dim l As Label
        For Each l In albl
            l.Text = ""
        Next
    End Function
    Public Overloads Overrides Sub 認定調査Data2Screen(ByVal mND As cデータ_利用者情報_認定調査票)
        '<基本項目>
        Dim sXX() As String
        With mND
            'アセスメント項目
            '★名称は合わせること
            sXX = New String() _
                {.K3_1_意思の伝達, .K3_2_毎日の日課を理解, .K3_3_生年月日をいう, .K3_4_短期記憶, .K3_5_自分の名前を言う, .K3_6_今の季節を理解,
                 .K3_7_場所の理解, .K3_8_徘徊, .K3_9_外出して戻れない,
                 .K4_1_被害的, .K4_2_作話, .K4_3_感情が不安定, .K4_4_昼夜逆転, .K4_5_同じ話をする, .K4_6_大声を出す, .K4_7_介護に抵抗, .K4_8_落ち着きなし,
                 .K4_9_一人で出たがる, .K4_10_収集癖, .K4_11_物や衣類を壊す, .K4_12_ひどい物忘れ, .K4_13_独り言独り笑い, .K4_14_自分勝手に行動する, .K4_15_話がまとまらない}

            ' Each row pairs a heading with its note. New String(8, 1) gives 9 rows by 2 columns,
            ' so the bounds must match the initializer's row count.
            Dim s特記(,) As String = New String(8, 1) _
            {{"【3-1】", .K3_1_特記}, {"【3-2】", .K3_2_特記}, {"【3-3】", .K3_3_特記}, {"【3-4】", .K3_4_特記}, {"【3-5】", .K3_5_特記}, {"【3-6】", .K3_6_特記}, {"【3-7】", .K3_7_特記}, {"【3-8】", .K3_8_特記}, {"【3-9】", .K3_9_特記}}
            Dim s特記_4(,) As String = New String(14, 1) _
            {{"【4-1】", .K4_1_特記}, {"【4-2】", .K4_2_特記}, {"【4-3】", .K4_3_特記}, {"【4-4】", .K4_4_特記}, {"【4-5】", .K4_5_特記}, {"【4-6】", .K4_6_特記}, {"【4-7】", .K4_7_特記}, {"【4-8】", .K4_8_特記},
             {"【4-9】", .K4_9_特記}, {"【4-10】", .K4_10_特記}, {"【4-11】", .K4_11_特記}, {"【4-12】", .K4_12_特記}, {"【4-13】", .K4_13_特記}, {"【4-14】", .K4_14_特記}, {"【4-15】", .K4_15_特記}}

            '-------------------------------------------------------------------------------------
            Dim i As Integer
            For i = 0 To sXX.Length - 1
                Dim s As String = ""
                ' The case chooses the answer scale by position. Index 0 (3-1) has four choices, 1
                ' to 6 (3-2..3-7) have two, and everything from 7 on (3-8, 3-9 and all of 4-x)
                ' uses the three-step frequency scale. Val reads the leading number, so a code of
                ' "2" at index 3 shows 2.できない. An empty or non-numeric code gives 0, matches no
                ' branch and leaves the label blank.
                Select Case i
                    Case 0
                        Dim v As Double = Val(sXX(i))
                        If v = 1 Then : s = "1.調査対象者が意思を他者に伝達できる"
                        ElseIf v = 2 Then : s = "2.ときどき伝達できる"
                        ElseIf v = 3 Then : s = "3.ほとんど伝達できない"
                        ElseIf v = 4 Then : s = "4.できない"
                        End If
                    Case 1 To 6
                        Dim v As Double = Val(sXX(i))
                        If v = 1 Then : s = "1.できる"
                        ElseIf v = 2 Then : s = "2.できない"
                        End If
                    Case Else
                        Dim v As Double = Val(sXX(i))
                        If v = 1 Then : s = "1.ない"
                        ElseIf v = 2 Then : s = "2.ときどきある"
                        ElseIf v = 3 Then : s = "3.ある"
                        End If
                End Select
                Me.albl(i).Text = s
            Next
            For i = 0 To s特記.GetLength(0) - 1
                ' In VB both an empty note and Nothing compare equal to "", so items without a
                ' note are skipped. Each kept note is appended as heading, note and a blank line,
                ' e.g. 【3-4】 followed by its text.
                If s特記(i, 1) = "" Then Continue For
                With Me.クライアントForm.txt特記_認知
                    .Text = .Text & s特記(i, 0) & vbCrLf & s特記(i, 1) & vbCrLf & vbCrLf
                End With
            Next
            ' Items 4-x go to the mental-behaviour box in the same format.
            For i = 0 To s特記_4.GetLength(0) - 1
                If s特記_4(i, 1) = "" Then Continue For
                With Me.クライアントForm.txt特記_精神
                    .Text = .Text & s特記_4(i, 0) & vbCrLf & s特記_4(i, 1) & vbCrLf & vbCrLf
                End With
            Next

        End With

    End Sub
#End Region

    ''' <summary>
    ''' Always selects 利用者情報リスト as the shared list for this screen; there is no input to vary it.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function


End Class

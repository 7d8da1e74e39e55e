' Two assessment guideline screens follow one pattern. Each builds its own form and collects the
' form's input controls. It passes them, with a fixed table name, to a context menu and a data
' object. It then fills read-only labels from a cデータ_利用者情報_認定調査票 record. 認定調査Data2Screen turns
' each item's numeric answer code into answer text in the albl label at the matching index, and
' appends each non-empty special note, headed by its item tag, to txt1. Because notes are
' appended, InvokeClearData empties txt1 and every albl label after the base clear. bcInitCombo
' fills the staff combo, and the first screen also keeps chk1_14_1 exclusive of chk1_14_2 to
' chk1_14_7.
Imports TelmeVik.mBrivariaModule

''' <summary>
''' Screen for the section 1 items. Items 1-1 and 1-2 are multi-choice flags shown as joined option
''' text, items 1-3 to 1-13 are single coded answers, and all thirteen special notes go to txt1.
''' </summary>
Public Class cガイドラインN0601_基本動作
    Inherits Abstractアセスメント_ガイドライン

#Region "定数宣言"
    ''' <summary>
    ''' Table name handed to both SetContextMenu and the data object in the constructor, so both
    ''' work against the same table.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン0601_基本動作"
    ''' <summary>
    ''' Form owned by this instance; it is created in the constructor, and every 画面_ property reads
    ''' its controls through this field.
    ''' </summary>
    Private WithEvents クライアントForm As fガイドラインN0601_基本動作
#End Region
    ''' <summary>
    ''' Data object built from the same control list as the context menu; PropData exposes it to the
    ''' base class.
    ''' </summary>
    Private mData As cデータ_ガイドラインN0601_基本動作

    ''' <summary>
    ''' Drops the reference to the form; afterwards 画面_クライアントForm returns Nothing.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    ''' <summary>
    ''' The 画面_ properties hand the base class this screen's panel, button and two date combos, read
    ''' through the form field, so they rely on the constructor having created the form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ガイドラインボタン() As Myガイドラインボタン
        Get
            Return クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb認定調査実施日
        End Get
    End Property
#Region "★--- コンストラクタ ---★"
    '基本ガイドラインのコンストラクタ（クライアント個人情報を引き継ぐ場合）
    Public Sub New()
        クライアントForm = New fガイドラインN0601_基本動作
        ' Setup order matters: the form exists before AddHandler_Sub and Run see it, and the
        ' control list is taken from that same form before the data object is built over it.
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The single members list goes to both SetContextMenu and the data object, so both see the
        ' same controls.
        Dim members As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, members, "")
        mData = New cデータ_ガイドラインN0601_基本動作(members, DB_TBL_NAME)

        With クライアントForm
            ' albl index k holds lbl1_(k+1), so index 2 is item 1-3; 認定調査Data2Screen and
            ' InvokeClearData both depend on this order and on the array being set here.
            albl = New Label() {.lbl1_1, .lbl1_2, .lbl1_3, .lbl1_4, .lbl1_5, .lbl1_6, .lbl1_7, .lbl1_8, .lbl1_9, .lbl1_10, .lbl1_11, .lbl1_12, .lbl1_13}
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Returns the data object typed as the shared base, so base-class code can use it without
    ''' knowing the concrete type.
    ''' </summary>
    Public Overrides ReadOnly Property PropData() As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        ' A combo that is Nothing or has no Tag is left as it is; only the Tag text decides
        ' whether the combo is filled.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
        Else
            Dim sTag As String = CStr(combo.Tag)
            Dim sName As String = combo.Name
            Dim aList() As String = Nothing
            Dim login As cデータ_ログイン
            With combo
                ' InStr matches the key anywhere in the Tag, so a Tag holding other text as well
                ' still qualifies; any other combo is left untouched.
                If InStr(sTag, "相談受付者_担当者ID") > 0 Then
                    .Items.Clear()
                    For Each login In mCashManager.mSyokuinJoho
                        ' Only staff entries that are not Nothing and have IsYuko set are added,
                        ' each showing "Sei Mei" with SyokuinCode as its value; clearing first
                        ' keeps repeated calls from duplicating entries.
                        If login IsNot Nothing AndAlso login.IsYuko Then .Items.Add(New cComboData(login.Sei & " " & login.Mei, login.SyokuinCode))
                    Next
                End If
            End With
        End If
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        ' The base clear runs first, and its result is returned unchanged; the screen-specific
        ' fields below are cleared whatever that result is.
        Dim ret As Boolean = MyBase.InvokeClearData()
        Dim lbl As Label
        With クライアントForm
            .txt1.Text = ""
            ' Every survey label is emptied here, including lbl1_1 and lbl1_2, because albl holds
            ' all thirteen.
            For Each lbl In albl
                lbl.Text = ""
            Next
        End With
        Return ret
    End Function

#Region "★--- 認定調査表の抽出項目 ---★"
    ''' <summary>
    ''' Result labels in item order, assigned in the constructor and Nothing until then.
    ''' </summary>
    Private albl As Label()
    ''' <summary>
    ''' Shows one survey record: labels are overwritten on each call, while notes are appended to
    ''' txt1, so txt1 is expected to be empty beforehand.
    ''' </summary>
    Public Overrides Sub 認定調査Data2Screen(ByVal mND As cデータ_利用者情報_認定調査票)
        With クライアントForm
            ' Option texts run parallel to the flag arrays below: flag k of b麻痺 selects
            ' K1_1_麻痺(k), and the 拘縮 arrays pair the same way.
            Dim K1_1_麻痺() As String = {"1.ない", "2.左上肢", "3.右上肢", "4.左下肢", "5.右下肢", "6.その他"}
            Dim K1_2_拘縮() As String = {"1.ない", "2.肩関節", "3.股関節", "4.膝関節", "5.その他"}

            Dim b麻痺() As Boolean = {mND.K1_1_麻痺_1_ない, mND.K1_1_麻痺_2_左上肢, mND.K1_1_麻痺_3_右上肢, mND.K1_1_麻痺_4_左下肢, mND.K1_1_麻痺_5_右下肢, mND.K1_1_麻痺_6_その他}
            ' Padded so that index i holds the code of item 1-(i+1), matching albl; indexes 0, 1
            ' and 13 are blank, and the loop reads only 2 to 12.
            Dim bX9() As String = {"", "", mND.K1_3_寝返り, mND.K1_4_起きあがり, mND.K1_5_座位保持, mND.K1_6_両足での立位, mND.K1_7_歩行, mND.K1_8_立ち上がり, mND.K1_9_片足での立位, mND.K1_10_洗身, mND.K1_11_つめ切り, mND.K1_12_視力, mND.K1_13_聴力, ""}
            Dim b拘縮() As Boolean = {mND.K1_2_拘縮_1_ない, mND.K1_2_拘縮_2_肩関節, mND.K1_2_拘縮_3_股関節, mND.K1_2_拘縮_4_膝関節, mND.K1_2_拘縮_5_その他}
            ' Each row pairs an item tag with that item's special note; rows with an empty note
            ' are skipped when txt1 is written.
            Dim bX0(,) As String = {{"【1-1】", mND.K1_1_特記}, {"【1-2】", mND.K1_2_特記}, {"【1-3】", mND.K1_3_特記}, {"【1-4】", mND.K1_4_特記}, {"【1-5】", mND.K1_5_特記}, {"【1-6】", mND.K1_6_特記}, {"【1-7】", mND.K1_7_特記}, {"【1-8】", mND.K1_8_特記}, {"【1-9】", mND.K1_9_特記}, {"【1-10】", mND.K1_10_特記}, {"【1-11】", mND.K1_11_特記}, {"【1-12】", mND.K1_12_特記}, {"【1-13】", mND.K1_13_特記}}

            Dim sMD0 As String
            ' Walks items 1-3 to 1-13 and picks the answer scale by item number. Example: K1_7_歩行
            ' = "2" gives i = 6 and ii = 7, selects the 3, 4, 7, 8 scale, and puts "2.何かにつかまればできる"
            ' in albl(6), which is lbl1_7.
            For i As Integer = 2 To 12
                Dim ii As Integer = i + 1
                sMD0 = ""
                Select Case ii
                    Case 3, 4, 7, 8
                        ' Val reads the leading number of the code, so "" or non-numeric text
                        ' gives 0. That result, like any code outside the scale, leaves the label
                        ' empty.
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sMD0 = "1.つかまらないでできる"
                        ElseIf d = 2 Then
                            sMD0 = "2.何かにつかまればできる"
                        ElseIf d = 3 Then
                            sMD0 = "3.できない"
                        End If
                    Case 5
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sMD0 = "1.できる"
                        ElseIf d = 2 Then
                            sMD0 = "2.自分の手で支えればできる"
                        ElseIf d = 3 Then
                            sMD0 = "3.支えてもらえればできる"
                        ElseIf d = 4 Then
                            sMD0 = "4.できない"
                        End If
                    Case 6, 9
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sMD0 = "1.支えなしでできる"
                        ElseIf d = 2 Then
                            sMD0 = "2.何か支えがあればできる"
                        ElseIf d = 3 Then
                            sMD0 = "3.できない"
                        End If
                    Case 10
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sMD0 = "1.介助されていない"
                        ElseIf d = 2 Then
                            sMD0 = "2.一部介助"
                        ElseIf d = 3 Then
                            sMD0 = "3.全介助"
                        ElseIf d = 4 Then
                            sMD0 = "4.行っていない"
                        End If
                    Case 11
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sMD0 = "1.介助されていない"
                        ElseIf d = 2 Then
                            sMD0 = "2.一部介助"
                        ElseIf d = 3 Then
                            sMD0 = "3.全介助"
                        End If
                    Case 12
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sMD0 = "1.普通（日常生活に支障がない）"
                        ElseIf d = 2 Then
                            sMD0 = "2.約1ｍ離れた視力確認表の図が見える"
                        ElseIf d = 3 Then
                            sMD0 = "3.目の前に置いた視力確認表の図が見える"
                        ElseIf d = 4 Then
                            sMD0 = "4.ほとんど見えない"
                        ElseIf d = 5 Then
                            sMD0 = "5.見えているのか判断不能"
                        End If
                    Case 13
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sMD0 = "1.普通"
                        ElseIf d = 2 Then
                            sMD0 = "2.普通の声がやっと聞き取れる"
                        ElseIf d = 3 Then
                            sMD0 = "3.かなり大きな声なら何とか聞き取れる"
                        ElseIf d = 4 Then
                            sMD0 = "4.ほとんど聞こえない"
                        ElseIf d = 5 Then
                            sMD0 = "5.聞こえているのか判断不能"
                        End If
                    Case Else
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sMD0 = "1.介助されていない"
                        ElseIf d = 2 Then
                            sMD0 = "2.見守り等"
                        ElseIf d = 3 Then
                            sMD0 = "3.一部介助"
                        ElseIf d = 4 Then
                            sMD0 = "4.全介助"
                        End If
                End Select
                ' Written on every pass, so a missing code also clears text left from a previous
                ' record.
                albl(i).Text = sMD0
            Next
            '【１－１】麻痺
            .lbl1_1.Text = ""
            ' Builds the 麻痺 text from the six flags in order, and a space follows each checked
            ' option except index 5. Example: flags 1 and 4 set give "2.左上肢 5.右下肢 ".
            For ii As Integer = 0 To 5
                Dim lbl As Label = .lbl1_1
                If b麻痺(ii) = True Then
                    lbl.Text += K1_1_麻痺(ii)
                    If ii <> 5 Then lbl.Text += " "
                End If
                lbl = Nothing
            Next
            '【１－２】拘縮
            .lbl1_2.Text = ""
            ' Joins options the same way as 麻痺, but bounded by b拘縮.Length, so the last option gets
            ' no trailing space.
            For ii As Integer = 0 To b拘縮.Length - 1
                Dim lbl As Label = .lbl1_2
                If b拘縮(ii) = True Then
                    lbl.Text += K1_2_拘縮(ii)
                    If ii <> b拘縮.Length - 1 Then lbl.Text += " "
                End If
                lbl = Nothing
            Next

            ' Appends each non-empty note as tag, line break, note and blank line; in VB a Nothing
            ' note compares equal to "" and is skipped. Example: only K1_3_特記 = "x" adds "【1-3】" &
            ' vbCrLf & "x" & vbCrLf & vbCrLf.
            For ii As Integer = 0 To bX0.GetLength(0) - 1
                If bX0(ii, 1) <> "" Then '行を列結合
                    Dim tb As TextBox = .txt1
                    tb.Text += bX0(ii, 0) & vbCrLf & bX0(ii, 1) & vbCrLf & vbCrLf
                End If
            Next
        End With
    End Sub
#End Region


    ''' <summary>
    ''' Applies the item 14 exclusivity rule by name only: checking chk1_14_1 clears the others,
    ''' checking any other box routed here clears chk1_14_1, and unchecking changes nothing.
    ''' </summary>
    Private Sub クライアントForm_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As CheckBox = TryCast(sender, CheckBox)
        With クライアントForm
            ' Option 1 excludes options 2 to 7. Checking it clears them, and checking any of them
            ' clears option 1.
            If chk.Name = "chk1_14_1" And chk.Checked = True Then
                ' If these boxes raise this handler again, their new unchecked state matches
                ' neither branch, so the cascade stops after one level.
                .chk1_14_2.Checked = False
                .chk1_14_3.Checked = False
                .chk1_14_4.Checked = False
                .chk1_14_5.Checked = False
                .chk1_14_6.Checked = False
                .chk1_14_7.Checked = False
            ElseIf chk.Checked = True Then
                .chk1_14_1.Checked = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Both screens choose 利用者情報リスト for the shared list display.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
''' <summary>
''' Screen for the section 2 items: twelve single coded answers, each shown in the label of the same
''' index, plus their special notes in txt1.
''' </summary>
Public Class cガイドラインN0602_生活機能
    Inherits Abstractアセスメント_ガイドライン

#Region "定数宣言"
    ''' <summary>
    ''' Table name shared by SetContextMenu and the data object, as on the section 1 screen.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_アセスメント_ガイドライン0602_生活機能"
    Private WithEvents クライアントForm As fガイドラインN0602_生活機能
#End Region
    Private mData As cデータ_ガイドラインN0602_生活機能

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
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
    Public Overrides ReadOnly Property 画面_ガイドラインボタン() As Myガイドラインボタン
        Get
            Return クライアントForm.Myガイドラインボタン1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_アセスメントSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認定調査SelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb認定調査実施日
        End Get
    End Property
#Region "★--- コンストラクタ ---★"
    '基本ガイドラインのコンストラクタ（クライアント個人情報を引き継ぐ場合）
    Public Sub New()
        クライアントForm = New fガイドラインN0602_生活機能
        ' Same setup order as the section 1 screen: form first, then publication on Run, then the
        ' shared control list, the data object and the label array.
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim members As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, members, "")
        mData = New cデータ_ガイドラインN0602_生活機能(members, DB_TBL_NAME)

        With クライアントForm
            ' albl index k holds lbl2_(k+1); here index 0 is item 2-1, with no padding as on the
            ' section 1 screen.
            albl = New Label() {.lbl2_1, .lbl2_2, .lbl2_3, .lbl2_4, .lbl2_5, .lbl2_6, .lbl2_7, .lbl2_8, .lbl2_9, .lbl2_10, .lbl2_11, .lbl2_12}
        End With
    End Sub

#End Region

    Public Overrides ReadOnly Property PropData() As Abstractデータ_アセスメント_ガイドライン
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
        Else
            Dim sTag As String = CStr(combo.Tag)
            Dim sName As String = combo.Name
            Dim aList() As String = Nothing
            Dim login As cデータ_ログイン
            With combo
                ' As on the section 1 screen, only a Tag containing 相談受付者_担当者ID triggers a refill
                ' from valid staff entries.
                If InStr(sTag, "相談受付者_担当者ID") > 0 Then
                    .Items.Clear()
                    For Each login In mCashManager.mSyokuinJoho
                        If login IsNot Nothing AndAlso login.IsYuko Then .Items.Add(New cComboData(login.Sei & " " & login.Mei, login.SyokuinCode))
                    Next
                End If
            End With
        End If
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        ' Base clear first, then txt1 and all twelve labels; the base result is returned.
        Dim ret As Boolean = MyBase.InvokeClearData()
        Dim lbl As Label
        With クライアントForm
            .txt1.Text = ""
            For Each lbl In albl
                lbl.Text = ""
            Next
        End With
        Return ret
    End Function

#Region "★--- 認定調査表の抽出項目 ---★"
    ''' <summary>
    ''' Twelve result labels in item order, set in the constructor.
    ''' </summary>
    Private albl As Label()
    Public Overrides Sub 認定調査Data2Screen(ByVal mND As cデータ_利用者情報_認定調査票)
        With クライアントForm
            ' Index i holds the code of item 2-(i+1), so it lines up with albl directly.
            Dim bX9() As String = {mND.K2_1_移乗, mND.K2_2_移動, mND.K2_3_えん下, mND.K2_4_食事摂取, mND.K2_5_排尿, mND.K2_6_排便, mND.K2_7_口腔清潔, mND.K2_8_洗顔, mND.K2_9_整髪, mND.K2_10_上衣の着脱, mND.K2_11_ズボン等の着脱, mND.K2_12_外出頻度}
            Dim bX0(,) As String = {{"【2-1】", mND.K2_1_特記}, {"【2-2】", mND.K2_2_特記}, {"【2-3】", mND.K2_3_特記}, {"【2-4】", mND.K2_4_特記}, {"【2-5】", mND.K2_5_特記}, {"【2-6】", mND.K2_6_特記}, {"【2-7】", mND.K2_7_特記}, {"【2-8】", mND.K2_8_特記}, {"【2-9】", mND.K2_9_特記}, {"【2-10】", mND.K2_10_特記}, {"【2-11】", mND.K2_11_特記}, {"【2-12】", mND.K2_12_特記}}

            Dim sFH0 As String
            ' Picks the scale by item number i + 1. Example: K2_5_排尿 = "3" gives i = 4, falls to
            ' Case Else and writes "3.一部介助" into albl(4), lbl2_5; the same code on item 2-3 would
            ' give "3.できない".
            For i As Integer = 0 To 11
                sFH0 = ""
                Select Case i + 1
                    Case 3
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sFH0 = "1.できる"
                        ElseIf d = 2 Then
                            sFH0 = "2.見守り等"
                        ElseIf d = 3 Then
                            sFH0 = "3.できない"
                        End If
                    Case 7, 8, 9
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sFH0 = "1.介助されていない"
                        ElseIf d = 2 Then
                            sFH0 = "2.一部介助"
                        ElseIf d = 3 Then
                            sFH0 = "3.全介助"
                        End If
                    Case 12
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sFH0 = "1.週1回以上"
                        ElseIf d = 2 Then
                            sFH0 = "2.月1回以上"
                        ElseIf d = 3 Then
                            sFH0 = "3.月1回未満"
                        End If
                    ' Items 2-1, 2-2, 2-4, 2-5, 2-6, 2-10 and 2-11 use this four-level scale; a
                    ' blank or unknown code leaves the label empty.
                    Case Else
                        Dim d As Double = Val(bX9(i))
                        If d = 1 Then
                            sFH0 = "1.介助されていない"
                        ElseIf d = 2 Then
                            sFH0 = "2.見守り等"
                        ElseIf d = 3 Then
                            sFH0 = "3.一部介助"
                        ElseIf d = 4 Then
                            sFH0 = "4.全介助"
                        End If
                End Select
                ' Overwritten on every pass, so text from an earlier record does not survive.
                albl(i).Text = sFH0
            Next
            ' Notes are appended in item order with the same layout as section 1, so txt1 must be
            ' cleared first or earlier notes stay in front of them.
            For ii As Integer = 0 To bX0.GetLength(0) - 1
                If bX0(ii, 1) <> "" Then '行を列結合
                    Dim tb = .txt1
                    tb.Text += bX0(ii, 0) & vbCrLf & bX0(ii, 1) & vbCrLf & vbCrLf
                End If
            Next
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Same list choice as the section 1 screen.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class

' Dialog for entering or editing one outing, overnight stay, medical visit or visitor record for a
' resident. The constructor takes the kind string, the record and lists owned by the caller; Load
' runs initControls, which keeps only the panel for the chosen kind, fills the controls from the
' record and attaches the change handlers last. OK checks the input against the resident's other
' records and room reservations, then writes the values back into the same record object and
' re-inserts it into the caller's list in sorted order. Delete moves the record to the caller's
' deleted list. The shared fields feed the shared save procedure, which passes a finished record's
' text to the progress notes and the contact mail, so a caller must set them before calling it.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic
Imports fc.clsComLib

Public Class d外出外泊

    ''' <summary>
    ''' Shared state read only by DB外出外泊から経過記録や連絡メールへの保存Proc; all of these fields must be filled
    ''' before that procedure runs.
    ''' </summary>
    Public Shared Is登録状況反映済み As Boolean
    Public Shared Is支援経過にも登録 As Boolean
    Public Shared Is連絡メールで通知 As Boolean
    Public Shared 支援経過など_FK_利用者 As String
    Public Shared 支援経過など_Date登録日 As Date
    Public Shared 支援経過など_Time登録日 As Date
    Public Shared 支援経過など_分類 As String
    Public Shared 支援経過など_報告者 As String
    Public Shared 支援経過など_コメント As String
    Public Shared 支援経過など_報告内容 As String
    ''' <summary>
    ''' Mail group list cached across calls: it is loaded on the first call that finds it Nothing
    ''' and reused afterwards.
    ''' </summary>
    Public Shared 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public Shared 選択済み_連絡メール_グループ名 As String
    Public Shared 連絡メール用_コメント As String

    ''' <summary>
    ''' Kind string such as 外出 or 外泊. When it is not empty, it decides the is外出/is外泊/is受診/is面会
    ''' tests, which otherwise fall back to the record's own flags.
    ''' </summary>
    Private m選択_外出外泊などの種類 As String
    ''' <summary>
    ''' The record being edited. It is the caller's object, so OK and delete change it in place.
    ''' </summary>
    Private m外出外泊データ As cデータ_外出外泊
    ''' <summary>
    ''' These lists are the caller's instances; Remove, Insert and Add on them are seen by the
    ''' caller after the dialog closes.
    ''' </summary>
    Private m全利用者_外泊外出リスト As List(Of cデータ_外出外泊) '外出外泊情報だけが入ったリスト
    Private m削除済み_外出外泊データリスト As List(Of cデータ_外出外泊)
    Private m全利用者_部屋情報リスト As List(Of cデータ_予約情報)
    Private mIs削除可能 As Boolean
    Private mデフォルト日付 As Date
    Private mIsIgnoreEvent As Boolean

    ''' <summary>
    ''' Per-kind colour sets. initControls applies the surface colour to the kind's button and
    ''' panel.
    ''' </summary>
    Public Shared Color外出_表面色 As Color = Color.White
    Public Shared Color外出_明影色 As Color = Color.White
    Public Shared Color外出_暗影色 As Color = Color.Gray

    Public Shared Color外泊_表面色 As Color = Color.PapayaWhip
    Public Shared Color外泊_明影色 As Color = Color.FromArgb(255, 247, 232)
    Public Shared Color外泊_暗影色 As Color = Color.FromArgb(136, 85, 0)

    Public Shared Color受診_表面色 As Color = Color.FromArgb(215, 241, 247)
    Public Shared Color受診_明影色 As Color = Color.FromArgb(236, 248, 251)
    Public Shared Color受診_暗影色 As Color = Color.FromArgb(28, 118, 140)

    Public Shared Color面会_表面色 As Color = Color.FromArgb(232, 252, 220)
    Public Shared Color面会_明影色 As Color = Color.White
    Public Shared Color面会_暗影色 As Color = Color.FromArgb(58, 135, 12)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and return at the first failure, so nothing in the record
    ''' changes until every check passes. For the chosen kind, the period is built from date plus
    ''' time text, used for the overlap and reservation checks, and then built again the same way
    ''' when the record is stored.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not IsDate(date記録日時._My日付) OrElse mAdo.isNullDate(date記録日時._My日付) OrElse Not IsDate(time記録日時.Text) Then
            MsgBox("記録日時を入力して下さい")
            Return
        End If

        If "" = MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください")
            Return
        End If

        ' Stay Nothing (Date.MinValue) when no kind test is true; the overlap and reservation
        ' checks then use that period.
        Dim n期間_開始日時 As Date = Nothing
        Dim n期間_終了日時 As Date = Nothing

        If is外出() Then
            '外出の内容チェック
            If (mAdo.isNullDate(date外出日付._My日付)) Then
                MsgBox("外出日付を入力してください")
                Exit Sub
            End If
            If "" = time外出_開始時間.Text Then
                MsgBox("外出開始時間を入力してください")
                Exit Sub
            End If
            If "" = time外出_終了時間.Text Then
                MsgBox("外出終了時間を入力してください")
                Exit Sub
            End If
            ' Only the times are compared, because outing, visit and visitor periods share one
            ' date; equal start and end times pass.
            If CDate(time外出_開始時間.Text) > CDate(time外出_終了時間.Text) Then
                MsgBox("外出開始時間と終了時間が矛盾しています。 - (開始 > 終了)")
                Exit Sub
            End If
            If "" = hist外出先._Myデータ取得または設定 Then
                MsgBox("外出先を入力してください")
                Exit Sub
            End If

            ' Example: date 2024/04/01 with times 10:00 and 12:30 gives 2024/04/01 10:00 to
            ' 2024/04/01 12:30.
            n期間_開始日時 = CDate(fc.d日付関係.西暦YMD(date外出日付._My日付) & " " & time外出_開始時間.Text)
            n期間_終了日時 = CDate(fc.d日付関係.西暦YMD(date外出日付._My日付) & " " & time外出_終了時間.Text)
        End If

        If is受診() Then
            '受診の内容チェック
            If (mAdo.isNullDate(MyDate1._My日付)) Then
                MsgBox("受診日付を入力してください")
                Exit Sub
            End If
            If "" = MyTime1.Text Then
                MsgBox("受診開始時間を入力してください")
                Exit Sub
            End If
            If "" = MyTime2.Text Then
                MsgBox("受診終了時間を入力してください")
                Exit Sub
            End If
            If CDate(MyTime1.Text) > CDate(MyTime2.Text) Then
                MsgBox("受診開始時間と終了時間が矛盾しています。 - (開始 > 終了)")
                Exit Sub
            End If

            If "" = hist受診医療機関._Myデータ取得または設定 Then
                MsgBox("受診先を入力してください")
                Exit Sub
            End If

            ' The fee may be left empty. If it is given, it must consist only of digits, so "1500"
            ' passes and "1,500" fails.
            If ("" <> MyHistoryCombo2._Myデータ取得または設定) Then
                If Not fc.s文字関係.Is全部数字(MyHistoryCombo2._Myデータ取得または設定) Then
                    MsgBox("受診料には、数字を指定してください")
                    Exit Sub
                End If
            End If

            n期間_開始日時 = CDate(fc.d日付関係.西暦YMD(MyDate1._My日付) & " " & MyTime1.Text)
            n期間_終了日時 = CDate(fc.d日付関係.西暦YMD(MyDate1._My日付) & " " & MyTime2.Text)
        End If

        If is面会() Then
            '面会の内容チェック
            If (mAdo.isNullDate(MyDate2._My日付)) Then
                MsgBox("面会日付を入力してください")
                Exit Sub
            End If
            If "" = MyTime3.Text Then
                MsgBox("面会開始時間を入力してください")
                Exit Sub
            End If
            If "" = MyTime4.Text Then
                MsgBox("面会終了時間を入力してください")
                Exit Sub
            End If
            If CDate(MyTime3.Text) > CDate(MyTime4.Text) Then
                MsgBox("面会開始時間と終了時間が矛盾しています。 - (開始 > 終了)")
                Exit Sub
            End If
            If "" = MyHistoryCombo1._Myデータ取得または設定 Then
                MsgBox("面会者を入力してください")
                Exit Sub
            End If

            n期間_開始日時 = CDate(fc.d日付関係.西暦YMD(MyDate2._My日付) & " " & MyTime3.Text)
            n期間_終了日時 = CDate(fc.d日付関係.西暦YMD(MyDate2._My日付) & " " & MyTime4.Text)
        End If

        If is外泊() Then
            If (mAdo.isNullDate(date外泊_開始日付._My日付)) Then
                MsgBox("外泊開始日付を入力してください")
                Exit Sub
            End If
            If "" = time外泊_開始時間.Text Then
                MsgBox("外泊開始時間を入力してください")
                Exit Sub
            End If
            If (mAdo.isNullDate(date外泊_終了日付._My日付)) Then
                MsgBox("外泊終了日付を入力してください")
                Exit Sub
            End If
            If "" = time外泊_終了時間.Text Then
                MsgBox("外泊終了時間を入力してください")
                Exit Sub
            End If

            n期間_開始日時 = CDate(fc.d日付関係.西暦YMD(date外泊_開始日付._My日付) & " " & time外泊_開始時間.Text)
            n期間_終了日時 = CDate(fc.d日付関係.西暦YMD(date外泊_終了日付._My日付) & " " & time外泊_終了時間.Text)

            '終了日時が、開始日時よりも、以前なら、未来へ行ったことになります。
            If (n期間_開始日時 >= n期間_終了日時) Then
                MsgBox("外泊開始日時と終了日時が矛盾しています - (開始 >= 終了)")
                Exit Sub
            End If

            ' A stay must cross midnight. Start 04/01 18:00 with end 04/01 22:00 passes the
            ' previous check but fails this one, because both reduce to the same YMD.
            If (fc.d日付関係.西暦YMD(n期間_開始日時) = fc.d日付関係.西暦YMD(n期間_終了日時)) Then
                MsgBox("外泊終了日は、開始日の翌日以降を指定してください")
                Exit Sub
            End If

            If "" = hist外泊先._Myデータ取得または設定 Then
                MsgBox("外泊先を入力してください")
                Exit Sub
            End If
        End If

        If chk経過記録にも反映.Checked OrElse chk連絡メールで通知.Checked Then
            ' Stripping CRLF first makes text made only of blank lines count as empty.
            If "" = Replace(txt内容.Text, vbCrLf, "") Then
                MsgBox("経過記録または連絡メールに反映する内容が未入力です。")
                txt内容.Focus()
                Return
            End If
        End If

        If chk連絡メールで通知.Checked Then
            ' An empty internal key means the combo's no-group entry is selected.
            If "" = CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー Then
                MsgBox("連絡メールグループを選択してください")
                Return
            End If
        Else
            ' If a group is chosen but the notify box is off, the user confirms that no mail goes
            ' out; answering No leaves the dialog open.
            If "" <> CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー Then
                If vbNo = MsgBox("保存時に「連絡メールで通知」がチェックされてないため、" & vbCr & _
                                 "メール通知を行いませんが、よろしいですか？", MsgBoxStyle.YesNo) Then
                    Return
                End If
            End If
        End If

        ' This is the same object as m外出外泊データ, so writes through either name change the caller's
        ' record.
        Dim n外出外泊データ As cデータ_外出外泊 = m外出外泊データ
        Dim b全てOK As Boolean = True

        '他の外出外泊と重なっていないかをチェック
        For Each d外出外泊 As cデータ_外出外泊 In m全利用者_外泊外出リスト
            If (m外出外泊データ.Equals(d外出外泊)) Then
                b全てOK = False
            Else
                If m外出外泊データ.FK_利用者 = d外出外泊.FK_利用者 Then
                    If fc.d日付関係.Isお互いの期間が重なっている(d外出外泊.開始日時, d外出外泊.終了日時, n期間_開始日時, n期間_終了日時, True) Then
                        MsgBox("期間が重なっています - " & fc.d日付関係.和暦YMDHM(d外出外泊.開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(d外出外泊.終了日時))
                        Return
                    End If
                End If
            End If
        Next

        ' The radio buttons are exclusive, so 戻る stores end-confirmed with start-confirmed False,
        ' and 予定 stores both False. initControls reads this pair back to pick the radio.
        n外出外泊データ.開始_確認済み = radio出る.Checked
        n外出外泊データ.終了_確認済み = radio戻る.Checked

        '予約情報内に存在するかをチェック
        Dim b予約情報内に含まれるFlag As Boolean = False
        ' The period must fit entirely inside at least one reservation of this resident. The
        ' reservation end is stretched to 23:59:59 of its last day, so reservation 04/01–04/10
        ' accepts an outing on 04/10 from 15:00 to 17:00.
        For Each 予約情報 As cデータ_予約情報 In m全利用者_部屋情報リスト
            If m外出外泊データ.FK_利用者 <> 予約情報.FK_利用者 Then Continue For
            If fc.d日付関係.Is期間の中に完全に含まれる(予約情報.開始日, CDate(fc.d日付関係.西暦YMD(予約情報.終了日) & " 23:59:59"), n期間_開始日時, n期間_終了日時) Then
                b予約情報内に含まれるFlag = True
                Exit For
            Else
                '一部でもはみ出ている
            End If
        Next

        If b予約情報内に含まれるFlag = False Then
            MsgBox("部屋の予約期間外です")
            Return
        End If

        '入力内容をデータオブジェクトへコピー
        n外出外泊データ.報告日時 = CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)
        n外出外泊データ.職員コード = MyCombo職員情報1._Selected職員Key
        n外出外泊データ.職員名 = ""
        If n外出外泊データ.職員コード <> "" Then
            ' The staff code is never empty here because of the earlier reporter check; the name
            ' comes from the cache.
            n外出外泊データ.職員名 = mCashManager.Get職員情報(n外出外泊データ.職員コード).氏名
        End If

        n外出外泊データ.外出外泊_種別 = m選択_外出外泊などの種類

        If is外出() Then
            n外出外泊データ.開始日時 = CDate(fc.d日付関係.西暦YMD(date外出日付._My日付) & " " & time外出_開始時間.Text)
            n外出外泊データ.終了日時 = CDate(fc.d日付関係.西暦YMD(date外出日付._My日付) & " " & time外出_終了時間.Text)
            n外出外泊データ.外出外泊先 = hist外出先._Myデータ取得または設定
            ' Storing the value in the history combo adds it to that control's saved history.
            hist外出先._Myデータ保存(n外出外泊データ.外出外泊先)
        End If

        If is外泊() Then
            n外出外泊データ.開始日時 = CDate(fc.d日付関係.西暦YMD(date外泊_開始日付._My日付) & " " & time外泊_開始時間.Text)
            n外出外泊データ.終了日時 = CDate(fc.d日付関係.西暦YMD(date外泊_終了日付._My日付) & " " & time外泊_終了時間.Text)
            n外出外泊データ.外出外泊先 = hist外泊先._Myデータ取得または設定
            hist外泊先._Myデータ保存(n外出外泊データ.外出外泊先)
        End If

        If is受診() Then
            n外出外泊データ.開始日時 = CDate(fc.d日付関係.西暦YMD(MyDate1._My日付) & " " & MyTime1.Text)
            n外出外泊データ.終了日時 = CDate(fc.d日付関係.西暦YMD(MyDate1._My日付) & " " & MyTime2.Text)
            n外出外泊データ.外出外泊先 = hist受診医療機関._Myデータ取得または設定
            hist受診医療機関._Myデータ保存(n外出外泊データ.外出外泊先)
            n外出外泊データ.受診料 = MyHistoryCombo2._Myデータ取得または設定
            n外出外泊データ.受診料_払い済みフラグ = CheckBox1.Checked
        End If

        If is面会() Then
            n外出外泊データ.開始日時 = CDate(fc.d日付関係.西暦YMD(MyDate2._My日付) & " " & MyTime3.Text)
            n外出外泊データ.終了日時 = CDate(fc.d日付関係.西暦YMD(MyDate2._My日付) & " " & MyTime4.Text)
            n外出外泊データ.外出外泊先 = MyHistoryCombo1._Myデータ取得または設定
            MyHistoryCombo1._Myデータ保存(n外出外泊データ.外出外泊先)
        End If

        n外出外泊データ.コメント = histコメント._Myデータ取得または設定
        histコメント._Myデータ保存(n外出外泊データ.コメント)
        n外出外泊データ.支援経過など_報告連絡内容 = txt内容.Text

        n外出外泊データ.Is登録状況反映済み = True
        n外出外泊データ.Is支援経過にも登録 = chk経過記録にも反映.Checked
        n外出外泊データ.Is連絡メールで通知 = chk連絡メールで通知.Checked
        n外出外泊データ.連絡メール_グループ名 = CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー

        '既存のデータを削除
        For Each 外出泊データ As cデータ_外出外泊 In m全利用者_外泊外出リスト
            If m外出外泊データ.Equals(外出泊データ) Then
                m全利用者_外泊外出リスト.Remove(外出泊データ)
                Exit For
            End If
        Next

        ' やり直していると何度も追加されるので一度全て削除して再登録
        '全外出外泊リストへ情報を保存。キーは開始日時
        Dim bIsAdded As Boolean = False
        ' Keeps the list in descending order: the record is inserted before the first item with an
        ' earlier start, or with the same start and an end not later. Example: starts 05/03, 05/01
        ' plus a new 05/02 give 05/03, 05/02, 05/01. With no such item, it is appended at the end.
        For i = 0 To m全利用者_外泊外出リスト.Count - 1
            Dim myData As cデータ_外出外泊 = m全利用者_外泊外出リスト.Item(i)
            Dim b削除してから追加Flag As Boolean = False
            If m外出外泊データ.開始日時 > myData.開始日時 Then
                b削除してから追加Flag = True
            ElseIf m外出外泊データ.開始日時 = myData.開始日時 Then
                If m外出外泊データ.終了日時 >= myData.終了日時 Then
                    b削除してから追加Flag = True
                End If
            End If

            If b削除してから追加Flag Then
                m全利用者_外泊外出リスト.Insert(i, m外出外泊データ)
                bIsAdded = True
                Exit For
            End If
        Next

        If bIsAdded = False Then
            m全利用者_外泊外出リスト.Add(m外出外泊データ)
        End If

        n外出外泊データ.Is更新あり = True
        n外出外泊データ = Nothing
        ' Only drops this form's references; the caller's lists and record keep the changes.
        m全利用者_外泊外出リスト = Nothing
        m全利用者_部屋情報リスト = Nothing
        m外出外泊データ = Nothing
        m選択_外出外泊などの種類 = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing has been written to the caller's lists or record by this point, so cancelling leaves
    ''' them as they were.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        m全利用者_外泊外出リスト = Nothing
        m全利用者_部屋情報リスト = Nothing
        m外出外泊データ = Nothing
        m選択_外出外泊などの種類 = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletion still records the reporting text and mail flags on the record, so that follow-up
    ''' notes and mail can be produced for it. Unlike OK, only an exactly empty text is rejected
    ''' here.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click

        If chk経過記録にも反映.Checked OrElse chk連絡メールで通知.Checked Then
            If "" = txt内容.Text Then
                MsgBox("経過記録または連絡メールに反映する内容が未入力です。")
                txt内容.Focus()
                Return
            End If
        End If

        If vbNo = MsgBox("削除しますか？", MsgBoxStyle.YesNo) Then Exit Sub

        ' Moves the record from the active list to the caller's deleted list after stamping it. If
        ' no item equals the record, nothing moves, but the dialog still closes with OK.
        For Each 外出外泊データ As cデータ_外出外泊 In m全利用者_外泊外出リスト
            If 外出外泊データ.Equals(m外出外泊データ) Then
                With m外出外泊データ
                    .Is登録状況反映済み = True
                    .Is支援経過にも登録 = chk経過記録にも反映.Checked
                    .Is連絡メールで通知 = chk連絡メールで通知.Checked
                    .連絡メール_グループ名 = CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー
                    .報告日時 = CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)
                    .支援経過など_報告連絡内容 = txt内容.Text
                End With
                m削除済み_外出外泊データリスト.Add(m外出外泊データ)
                m全利用者_外泊外出リスト.Remove(m外出外泊データ)
                Exit For
            End If
        Next


        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub 外出泊管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initControls()
    End Sub

    ''' <summary>
    ''' A null date gives the blank time mask "  :  "; any other date gives hours and minutes.
    ''' </summary>
    Private Function editTime(ByVal i時間 As Date) As String
        If (mAdo.isNullDate(i時間)) Then Return "  :  "
        Dim s中間 As String = fc.d日付関係.時間HM(i時間, False)
        Return s中間
    End Function

    Private Sub 外出外泊Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setEnabled外出外泊情報()
    End Sub

    ''' <summary>
    ''' Attached to CheckedChanged, which also fires when the button is unchecked; the Checked test
    ''' keeps only the checking event. It offers to fill the current date and time as the start; the
    ''' final Else covers 外泊 and any other kind.
    ''' </summary>
    Private Sub radio出るClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim radio As RadioButton = CType(sender, RadioButton)
        If Not radio.Visible Then Exit Sub
        If Not radio.Checked Then Exit Sub
        If vbNo = MsgBox("只今の時間を、開始時間にセットしますか？", MsgBoxStyle.YesNo) Then Exit Sub
        If is外出() Then
            date外出日付._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            time外出_開始時間.TextBox1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        ElseIf is受診() Then
            MyDate1._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            MyTime1.TextBox1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        ElseIf is面会() Then
            MyDate2._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            MyTime3.TextBox1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        Else
            date外泊_開始日付._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            time外泊_開始時間.TextBox1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        End If

    End Sub

    ''' <summary>
    ''' Same as radio出るClick, but fills the end time. For 外泊 it sets the end date, while for the
    ''' other kinds it sets their single date.
    ''' </summary>
    Private Sub radio戻るClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim radio As RadioButton = CType(sender, RadioButton)
        If Not radio.Visible Then Exit Sub
        If Not radio.Checked Then Exit Sub
        If vbNo = MsgBox("只今の時間を、終了時間にセットしますか？", MsgBoxStyle.YesNo) Then Exit Sub
        If is外出() Then
            date外出日付._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            time外出_終了時間.TextBox1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        ElseIf is受診() Then
            MyDate1._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            MyTime2.TextBox1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        ElseIf is面会() Then
            MyDate2._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            MyTime4.TextBox1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        Else
            date外泊_終了日付._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            time外泊_終了時間.TextBox1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        End If
    End Sub

    ''' <summary>
    ''' Builds a fixed-format summary (category, kind with period, place, and comment) and replaces
    ''' any text already in the content box. Date and time parts are added only when they parse, so
    ''' partial input still gives a summary.
    ''' </summary>
    Private Sub btn外出外泊内容複写Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn外出外泊内容複写.Click
        txt内容.Text = ""

        Dim s中間 As String = ""

        s中間 &= vbCrLf & "【区分】"
        If radio予定.Checked Then
            s中間 &= radio予定.Text
        ElseIf radio出る.Checked Then
            s中間 &= radio出る.Text
        ElseIf radio戻る.Checked Then
            s中間 &= radio戻る.Text
        End If

        s中間 &= vbCrLf & "【外出外泊項目】"
        If is外出() Then
            s中間 &= "外出："
            If Not mAdo.isNullDate(date外出日付._My日付) Then
                s中間 &= fc.d日付関係.和暦YMD(date外出日付._My日付, False)
                If IsDate(time外出_開始時間.TextBox1.Text) Then
                    s中間 &= " " & fc.d日付関係.時間HM(CDate(time外出_開始時間.TextBox1.Text), False)
                End If
                If IsDate(time外出_終了時間.TextBox1.Text) Then
                    s中間 &= " ～ " & fc.d日付関係.時間HM(CDate(time外出_終了時間.TextBox1.Text), False)
                End If
            End If
            s中間 &= vbCrLf & "【外出先】" & hist外出先._Myデータ取得または設定
        ElseIf is外泊() Then
            s中間 &= "外泊："
            If (Not mAdo.isNullDate(date外泊_開始日付._My日付)) Then
                s中間 &= fc.d日付関係.和暦YMD(date外泊_開始日付._My日付, False)
                If IsDate(time外泊_開始時間.TextBox1.Text) Then
                    s中間 &= " " & fc.d日付関係.時間HM(CDate(time外泊_開始時間.TextBox1.Text), False)
                End If

                If Not mAdo.isNullDate(date外泊_終了日付._My日付) Then
                    s中間 &= " ～ " & fc.d日付関係.和暦YMD(date外泊_終了日付._My日付, False)
                    If IsDate(time外泊_終了時間.TextBox1.Text) Then
                        s中間 &= fc.d日付関係.時間HM(CDate(time外泊_終了時間.TextBox1.Text), False)
                    End If
                End If
            End If
            s中間 &= vbCrLf & "【外泊先】" & hist外泊先._Myデータ取得または設定
        ElseIf is受診() Then
            s中間 &= "受診："
            If (Not mAdo.isNullDate(MyDate1._My日付)) Then
                s中間 &= fc.d日付関係.和暦YMD(MyDate1._My日付, False)
                If IsDate(MyTime1.TextBox1.Text) Then
                    s中間 &= " " & fc.d日付関係.時間HM(CDate(MyTime1.TextBox1.Text), False)
                End If

                If IsDate(MyTime2.TextBox1.Text) Then
                    s中間 &= " ～ " & fc.d日付関係.時間HM(CDate(MyTime2.TextBox1.Text), False)
                End If
            End If
            s中間 &= vbCrLf & "【受診医療機関】" & hist受診医療機関._Myデータ取得または設定
            ' An empty fee is written as なし; the paid checkbox is written as 払い済み or 未払い.
            s中間 &= vbCrLf & "【受診料】" & IIf("" = MyHistoryCombo2._Myデータ取得または設定, "なし", MyHistoryCombo2._Myデータ取得または設定) & " 【受診料払い済み】" & IIf(CheckBox1.Checked, "払い済み", "未払い")
        ElseIf is面会() Then
            s中間 &= "面会："
            If (Not mAdo.isNullDate(MyDate2._My日付)) Then
                s中間 &= fc.d日付関係.和暦YMD(MyDate2._My日付, False)
                If IsDate(MyTime3.TextBox1.Text) Then
                    s中間 &= " " & fc.d日付関係.時間HM(CDate(MyTime3.TextBox1.Text), False)
                End If

                If IsDate(MyTime4.TextBox1.Text) Then
                    s中間 &= " ～ " & fc.d日付関係.時間HM(CDate(MyTime4.TextBox1.Text), False)
                End If
            End If
            s中間 &= vbCrLf & "【面会者】" & MyHistoryCombo1._Myデータ取得または設定
        End If
        s中間 &= vbCrLf
        s中間 &= vbCrLf & "コメント："
        s中間 &= vbCrLf & " -------------------------------------------------------"
        s中間 &= vbCrLf & histコメント._Myデータ取得または設定
        txt内容.Text = s中間
    End Sub

    ''' <summary>
    ''' Shared by both checkboxes. Login ID admin (in any case) may not notify by mail. Unchecking
    ''' the box raises this handler again, and that nested call, now unchecked, refreshes the copy
    ''' button before the outer call returns.
    ''' </summary>
    Private Sub chk経過記録にも反映_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.Equals(chk連絡メールで通知) AndAlso _
            chk連絡メールで通知.Checked AndAlso _
            LCase("admin") = LCase(PropRes.LoginUserId) Then
            MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            chk連絡メールで通知.Checked = False
            Return
        End If

        setEnabled関連情報への登録(chk経過記録にも反映, chk連絡メールで通知)
    End Sub

    Private Sub setEnabled外出外泊情報()

    End Sub

    ''' <summary>
    ''' The parameters shadow the form fields of the same names. The copy button is enabled only
    ''' while at least one of the two boxes is checked.
    ''' </summary>
    Private Sub setEnabled関連情報への登録(ByVal chk経過記録にも反映 As CheckBox, ByVal chk連絡メールで通知 As CheckBox)
        Dim b複写ボタンEnable As Boolean = False
        If chk経過記録にも反映.Checked OrElse _
           chk連絡メールで通知.Checked Then
            b複写ボタンEnable = True
        End If
        btn外出外泊内容複写.Enabled = b複写ボタンEnable
    End Sub

    ''' <summary>
    ''' Returns False without saving when the resident lookup gives an empty primary key. Otherwise
    ''' it returns whatever DB経過記録や注意事項への保存Proc returns, and uses the current time from d日付関係.当日 as
    ''' the time it passes.
    ''' </summary>
    Public Shared Function DB外出外泊から経過記録や連絡メールへの保存Proc(ByVal adoObj As cAdo) As Boolean
        Dim mAdo As cAdo = adoObj
        With mAdo

            '利用者を取得
            Dim d利用者 As cCashRiyosya = mCashManager.Get利用者情報(支援経過など_FK_利用者)
            If ("" = d利用者.PK_Key) Then
                Return False
            End If

            Dim s報告連絡内容 = 支援経過など_報告内容

            If 連絡メール_グループ_リスト Is Nothing Then
                連絡メール_グループ_リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, "")
            End If

            DB外出外泊から経過記録や連絡メールへの保存Proc = DB経過記録や注意事項への保存Proc(Is支援経過にも登録, _
                                                              False, _
                                                              Is連絡メールで通知, _
                                                              d利用者.PK_Key, _
                                                              支援経過など_Date登録日, _
                                                              支援経過など_Time登録日, _
                                                              支援経過など_分類, _
                                                              支援経過など_報告者, _
                                                              s報告連絡内容, _
                                                              連絡メール_グループ_リスト, _
                                                              選択済み_連絡メール_グループ名, _
                                                              fc.d日付関係.当日(), _
                                                              adoObj, "5", False, Date.MinValue)
        End With
    End Function

    Private Sub txt内容_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt内容.TextChanged

    End Sub

    ''' <summary>
    ''' Substring match on the kind string, so a string holding more than one keyword makes more
    ''' than one of these tests true. With an empty string and no record, the result is False.
    ''' </summary>
    Private Function is外出() As Boolean
        If "" <> m選択_外出外泊などの種類 Then
            Return (0 < InStr(m選択_外出外泊などの種類, "外出"))
        Else
            If (Not m外出外泊データ Is Nothing) Then
                Return m外出外泊データ.Is外出
            End If
        End If
        Return False
    End Function

    Private Function is外泊() As Boolean
        If "" <> m選択_外出外泊などの種類 Then
            Return (0 < InStr(m選択_外出外泊などの種類, "外泊"))
        Else
            If (Not m外出外泊データ Is Nothing) Then
                Return m外出外泊データ.Is外泊
            End If
        End If
        Return False
    End Function

    Private Function is受診() As Boolean
        If "" <> m選択_外出外泊などの種類 Then
            Return (0 < InStr(m選択_外出外泊などの種類, "受診"))
        Else
            If (Not m外出外泊データ Is Nothing) Then
                Return m外出外泊データ.Is受診
            End If
        End If
        Return False
    End Function

    Private Function is面会() As Boolean
        If "" <> m選択_外出外泊などの種類 Then
            Return (0 < InStr(m選択_外出外泊などの種類, "面会"))
        Else
            If (Not m外出外泊データ Is Nothing) Then
                Return m外出外泊データ.Is面会
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Optional iデフォルト日付 defaults to Nothing, which is Date.MinValue, and that means no default
    ''' date. is削除可能 only controls whether the delete button is enabled.
    ''' </summary>
    Public Sub New(ByVal i選択_外出外泊などの種類 As String, ByVal i外出外泊データ As cデータ_外出外泊, ByVal i全利用者_外泊外出リスト As List(Of cデータ_外出外泊), ByVal i削除済み_外泊外出リスト As List(Of cデータ_外出外泊), ByVal i全利用者_部屋情報リスト As List(Of cデータ_予約情報), ByVal is削除可能 As Boolean, Optional ByVal iデフォルト日付 As Date = Nothing)
        Me.New()

        Me.m選択_外出外泊などの種類 = i選択_外出外泊などの種類

        Me.m外出外泊データ = i外出外泊データ

        Me.m全利用者_外泊外出リスト = i全利用者_外泊外出リスト
        Me.m削除済み_外出外泊データリスト = i削除済み_外泊外出リスト
        Me.m全利用者_部屋情報リスト = i全利用者_部屋情報リスト
        Me.mIs削除可能 = is削除可能

        Me.mデフォルト日付 = iデフォルト日付

    End Sub

    ''' <summary>
    ''' Must run after the constructor has stored the record and lists, because everything here
    ''' reads them. Handlers are attached at the end so that setting the initial values does not
    ''' raise the current-time prompts or the admin check.
    ''' </summary>
    Private Sub initControls()

        With btn選択_外出
            ._My通常_表面色 = Color外出_表面色
            ._My通常_文字色 = Color.FromArgb(200, 200, 200)
            ._Myフォーカス_左上枠色 = ._My通常_左上枠色
            ._Myフォーカス_右下枠色 = ._My通常_右下枠色
            .Refresh()
        End With

        With btn選択_外泊
            ._My通常_表面色 = Color外泊_表面色
            ._My通常_文字色 = Color.FromArgb(200, 200, 200)
            ._Myフォーカス_左上枠色 = ._My通常_左上枠色
            ._Myフォーカス_右下枠色 = ._My通常_右下枠色
            .Refresh()
        End With

        With btn選択_受診
            ._My通常_表面色 = Color受診_表面色
            ._My通常_文字色 = Color.FromArgb(200, 200, 200)
            ._Myフォーカス_左上枠色 = ._My通常_左上枠色
            ._Myフォーカス_右下枠色 = ._My通常_右下枠色
            .Refresh()
        End With

        With btn選択_面会
            ._My通常_表面色 = Color面会_表面色
            ._My通常_文字色 = Color.FromArgb(200, 200, 200)
            ._Myフォーカス_左上枠色 = ._My通常_左上枠色
            ._Myフォーカス_右下枠色 = ._My通常_右下枠色
            .Refresh()
        End With


        ' btn選択_MyClicking always cancels, so these four buttons only show which kind is selected
        ' and cannot change it.
        AddHandler btn選択_外出._MyClicking, AddressOf btn選択_MyClicking
        AddHandler btn選択_外泊._MyClicking, AddressOf btn選択_MyClicking
        AddHandler btn選択_受診._MyClicking, AddressOf btn選択_MyClicking
        AddHandler btn選択_面会._MyClicking, AddressOf btn選択_MyClicking

        GroupBox1.Text = "期間の指定"

        Dim lbl As New Label
        ' The label shows the kind string in place of the hidden radio button of the kept panel.
        lbl.Text = m選択_外出外泊などの種類

        If is外出() Then '選択肢 外出
            zBase外出.BackColor = Color外出_表面色
            zBase外出.BorderStyle = BorderStyle.Fixed3D

            zBase外泊.Parent.Controls.Remove(zBase外泊)
            zBase受診.Parent.Controls.Remove(zBase受診)
            zBase面会.Parent.Controls.Remove(zBase面会)

            btn選択_外出._MyIs選択状態 = True

            zBase外出.Controls.Add(lbl)
            radio外出.Visible = False
            lbl.Location = New Point(radio外出.Left + 10, radio外出.Top + 2)

        ElseIf is外泊() Then  '選択肢 外泊
            zBase外泊.BackColor = Color外泊_表面色
            zBase外泊.BorderStyle = BorderStyle.Fixed3D
            ' The chosen panel is moved into GroupBox1 at the 外出 panel's position. That position
            ' is read before the 外出 panel is removed, so this order must stay.
            zBase外泊.Parent.Controls.Remove(zBase外泊)
            '上の4つの上に、長方形を追加！
            GroupBox1.Controls.Add(zBase外泊)
            zBase外泊.Location = zBase外出.Location

            zBase外出.Parent.Controls.Remove(zBase外出)
            zBase受診.Parent.Controls.Remove(zBase受診)
            zBase面会.Parent.Controls.Remove(zBase面会)


            btn選択_外泊._MyIs選択状態 = True

            zBase外泊.Controls.Add(lbl)
            radio外泊.Visible = False
            lbl.Location = New Point(radio外出.Left + 10, radio外出.Top + 4)

        ElseIf is受診() Then  '選択肢 受診
            zBase受診.BackColor = Color受診_表面色
            zBase受診.BorderStyle = BorderStyle.Fixed3D

            zBase受診.Parent.Controls.Remove(zBase受診)
            '上の4つの上に、長方形を追加！
            GroupBox1.Controls.Add(zBase受診)
            zBase受診.Location = zBase外出.Location

            btn選択_受診._MyIs選択状態 = True

            zBase受診.Controls.Add(lbl)
            RadioButton1.Visible = False
            lbl.Location = New Point(RadioButton1.Left + 10, RadioButton1.Top + 3)

            zBase外出.Parent.Controls.Remove(zBase外出)
            zBase外泊.Parent.Controls.Remove(zBase外泊)
            zBase面会.Parent.Controls.Remove(zBase面会)

        ElseIf is面会() Then  '選択肢 面会
            zBase面会.BackColor = Color面会_表面色
            zBase面会.BorderStyle = BorderStyle.Fixed3D

            zBase面会.Parent.Controls.Remove(zBase面会)
            '上の4つの上に、長方形を追加！
            GroupBox1.Controls.Add(zBase面会)
            zBase面会.Location = zBase外出.Location

            btn選択_面会._MyIs選択状態 = True

            zBase面会.Controls.Add(lbl)
            RadioButton2.Visible = False
            lbl.Location = New Point(RadioButton2.Left + 10, RadioButton2.Top + 3)

            zBase外出.Parent.Controls.Remove(zBase外出)
            zBase外泊.Parent.Controls.Remove(zBase外泊)
            zBase受診.Parent.Controls.Remove(zBase受診)

        End If

        With m外出外泊データ
            btn削除.Enabled = mIs削除可能
            lbl記録日時.Text = fc.d日付関係.和暦YMD(.報告日時, False)
            lbl記録日時.Text &= fc.d日付関係.曜日_カッコつき1文字(.報告日時)
            lbl利用者名.Text = .本人_氏名
            lbl性別と年齢.Text = .本人_性別 & " " & .本人_年齢 & " 歳"

            ' Maps the confirmation flags to a radio: neither set means 予定, start only means 出る,
            ' and end set means 戻る whatever the start flag is.
            If (Not .開始_確認済み AndAlso Not .終了_確認済み) Then
                radio予定.Checked = True
            ElseIf (.開始_確認済み AndAlso Not .終了_確認済み) Then
                radio出る.Checked = True
            ElseIf .終了_確認済み Then
                radio戻る.Checked = True
            End If

            '日付世が初期値なら、デフォルト日付をセット
            If mAdo.isNullDate(fc.d日付関係.西暦YMD(.開始日時)) AndAlso Not mAdo.isNullDate(mデフォルト日付) Then
                date外出日付._My日付 = mデフォルト日付
                date外泊_開始日付._My日付 = mデフォルト日付
                date外泊_終了日付._My日付 = mデフォルト日付
                MyDate1._My日付 = mデフォルト日付
                MyDate2._My日付 = mデフォルト日付
            End If

            If is外出() Then '選択肢 外出
                radio外出.Checked = True
                If mAdo.isNullDate(fc.d日付関係.西暦YMD(.開始日時)) AndAlso Not mAdo.isNullDate(mデフォルト日付) Then
                    '日付世が初期値なら、デフォルト日付をセット
                    date外出日付._My日付 = mデフォルト日付
                Else
                    ' For an existing outing, the stay pickers also get the outing date, so the
                    ' dates agree if the user's view changes.
                    date外出日付._My日付 = CDate(fc.d日付関係.西暦YMD(.開始日時))
                    date外泊_開始日付._My日付 = date外出日付._My日付
                    date外泊_終了日付._My日付 = date外出日付._My日付
                End If
                time外出_開始時間.Text = editTime(.開始日時)
                time外出_終了時間.Text = editTime(.終了日時)
                hist外出先._Myデータ取得または設定 = .外出外泊先
                hist外出先._Myデータ読込み("")
            ElseIf is外泊() Then  '選択肢 外泊
                radio外泊.Checked = True
                If mAdo.isNullDate(fc.d日付関係.西暦YMD(.開始日時)) AndAlso Not mAdo.isNullDate(mデフォルト日付) Then
                    '日付世が初期値なら、デフォルト日付をセット
                    date外泊_開始日付._My日付 = mデフォルト日付
                Else
                    date外泊_開始日付._My日付 = CDate(fc.d日付関係.西暦YMD(.開始日時))
                    date外出日付._My日付 = date外泊_開始日付._My日付
                End If
                ' The end date is always taken from the record. For a new stay this converts a
                ' null end date and not the default date.
                date外泊_終了日付._My日付 = CDate(fc.d日付関係.西暦YMD(.終了日時))
                time外泊_開始時間.Text = editTime(.開始日時)
                time外泊_終了時間.Text = editTime(.終了日時)
                hist外泊先._Myデータ取得または設定 = .外出外泊先
                hist外泊先._Myデータ読込み("")

            ElseIf is受診() Then  '選択肢 受診
                If mAdo.isNullDate(fc.d日付関係.西暦YMD(.開始日時)) AndAlso Not mAdo.isNullDate(mデフォルト日付) Then
                    '日付世が初期値なら、デフォルト日付をセット
                    MyDate1._My日付 = mデフォルト日付
                Else
                    MyDate1._My日付 = CDate(fc.d日付関係.西暦YMD(.開始日時))
                End If
                MyTime1.Text = editTime(.開始日時)
                MyTime2.Text = editTime(.終了日時)
                hist受診医療機関._Myデータ取得または設定 = .外出外泊先
                hist受診医療機関._Myデータ読込み("")

                MyHistoryCombo2._Myデータ取得または設定 = .受診料
                MyHistoryCombo2._Myデータ読込み("")

                CheckBox1.Checked = .受診料_払い済みフラグ

            ElseIf is面会() Then  '選択肢 面会
                If mAdo.isNullDate(fc.d日付関係.西暦YMD(.開始日時)) AndAlso Not mAdo.isNullDate(mデフォルト日付) Then
                    '日付世が初期値なら、デフォルト日付をセット
                    MyDate2._My日付 = mデフォルト日付
                Else
                    MyDate2._My日付 = CDate(fc.d日付関係.西暦YMD(.開始日時))
                End If
                MyTime3.Text = editTime(.開始日時)
                MyTime4.Text = editTime(.終了日時)
                MyHistoryCombo1._Myデータ取得または設定 = .外出外泊先
                MyHistoryCombo1._Myデータ読込み("")

            End If

            histコメント._Myデータ取得または設定 = .コメント
            histコメント._Myデータ読込み("")

            ' The record time always starts at the moment the dialog opens, not at the record's
            ' stored report time.
            date記録日時._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
            ' The progress-note box follows the stored setting, inverted because the setting means
            ' do not reflect.
            chk経過記録にも反映.Checked = Not mCashManager.m初期値情報.外出外泊画面_経過記録へ反映しない

            ' The mail choice is restored only for a record that has already been saved once
            ' through this dialog.
            If (.Is登録状況反映済み) Then
                chk連絡メールで通知.Checked = .Is連絡メールで通知
            End If

            setEnabled関連情報への登録(chk経過記録にも反映, chk連絡メールで通知)

            dバイタル_利用者.支援経過など_報告者 = (.職員コード)
            MyCombo職員情報1._InitCombo()
            ' A new record defaults the reporter to the login user ID.
            If ("" = .職員コード) Then
                MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
            Else
                MyCombo職員情報1._Selected職員Key = .職員コード
            End If
            setEnabled外出外泊情報()

            '連絡メールグループ一覧を取得し、コンボボックスにセット
            Dim グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, "")
            ' Preselects the group name saved on the record; the last argument is passed as True.
            cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, グループ_リスト, m外出外泊データ.連絡メール_グループ名, True)

            ' When the debug setting is off, the whole container of the mail checkbox is hidden.
            If PropIni.IsDebug_その他情報タブ表示 = False Then
                chk連絡メールで通知.Parent.Visible = False
            End If

            txt内容.Text = .支援経過など_報告連絡内容

            AddHandler chk経過記録にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
            AddHandler chk連絡メールで通知.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged

            If ("" = m選択_外出外泊などの種類) Then
                AddHandler radio外出.CheckedChanged, AddressOf 外出外泊Click
                AddHandler radio外泊.CheckedChanged, AddressOf 外出外泊Click
            End If

            AddHandler radio出る.CheckedChanged, AddressOf radio出るClick
            AddHandler radio戻る.CheckedChanged, AddressOf radio戻るClick

        End With

    End Sub

    ''' <summary>
    ''' Setting isCancel to True blocks every click on the kind buttons.
    ''' </summary>
    Private Sub btn選択_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        isCancel = True 'ここでは常にキャンセル
    End Sub
End Class

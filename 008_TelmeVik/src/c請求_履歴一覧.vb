' Runs the billing-history list screen. The constructor creates the form and registers it with
' Run. It then loads every row of the history table into 一覧データリスト through cデータ_請求履歴 and builds the
' billing-month combo from the months seen. Only after that does it wire the delete button.
' Clicking a row stores that row's key and enables deletion. Deleting removes the record from the
' database and from the in-memory list, then redraws. Filter properties this screen has no control
' for return Nothing, so only the 国保連, 包括 and 利用者請求 checkboxes, the count label and the month
' combo take part in filtering.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Public Class c請求_履歴一覧
    Inherits c一覧表示_基本クラス
    ''' <summary>
    ''' Declared WithEvents, so handlers can bind to the form's controls; the delete button is wired
    ''' by AddHandler in the constructor.
    ''' </summary>
    Private WithEvents クライアントForm As f請求_一覧


    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides ReadOnly Property _
        画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1

        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing because this screen has no staff filter; the neighbouring properties that
    ''' return Nothing work the same way.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所情報combo() As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_無効Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_国保連Check() As CheckBox
        Get
            Return クライアントForm.CheckBox1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_包括Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者請求Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk利用者請求
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_要支援1Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_要支援2Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_要介護1Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_要介護2Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_要介護3Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_要介護4Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_要介護5Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_経過介護Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_未定Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Collects the era-month text of every loaded row; make請求対象年月Combo reads its List to fill the
    ''' month combo.
    ''' </summary>
    Private cmbNengetuList As New cSqlString

    Public Overrides ReadOnly Property 画面_請求対象年月combo() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb請求対象年月
        End Get
    End Property

#Region " 選択処理 "

    ''' <summary>
    ''' Key of the last clicked row. Renew表示用リストBy条件一致 resets it to empty, so delete acts only on a
    ''' row clicked since the list was last refiltered.
    ''' </summary>
    Private mClick行_更新キー As String

    ''' <summary>
    ''' A click that yields no row object leaves both the button state and the stored key unchanged.
    ''' </summary>
    Public Overrides Sub クライアントForm_一覧リストClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        If obj Is Nothing Then
        Else
            クライアントForm.btn削除.Enabled = True
            mClick行_更新キー = obj.内部キー
        End If
    End Sub

    Private Sub クライアントForm_btn一行削除(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The index only has to fall inside 表示データリスト; the row actually deleted is the one named by
        ' the stored key, not the one at the index.
        If 0 <= 画面_SelectList.MyGradSelectList1.ListIndex AndAlso _
            画面_SelectList.MyGradSelectList1.ListIndex < 表示データリスト.Count Then


            Dim pk更新キー As String = mClick行_更新キー
            ' An empty key, for example right after a refilter, means no row was chosen, so
            ' nothing is deleted.
            If "" = pk更新キー Then
                Exit Sub
            End If

            If VB.MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If


            Dim Ado1 As cAdo

            ' Single quotes in the key are doubled so the key stays one string literal inside the
            ' WHERE text. Each matching record is deleted and then written back with Update.
            For Each Ado1 In New SelectUpdate("T_請求管理_請求履歴一覧", "[更新キー] = '" + pk更新キー.Replace("'", "''") + "'", fc.AdoObj_Upd)
                Ado1.Delete()
                Ado1.Update()

                ' The surviving rows are gathered first, then the same list object is cleared and
                ' refilled. References to 一覧データリスト held elsewhere therefore see the shortened
                ' list.
                Dim 残す一覧データリスト = New List(Of c一覧表示_データクラス)
                Dim 削除データ As c一覧表示_データクラス
                For Each 削除データ In 一覧データリスト
                    If pk更新キー <> 削除データ.内部キー_請求履歴TBL_更新キー Then
                        残す一覧データリスト.Add(削除データ)
                    End If
                Next
                一覧データリスト.Clear()

                Dim 残データ As c一覧表示_データクラス
                For Each 残データ In 残す一覧データリスト
                    一覧データリスト.Add(残データ)
                Next
            Next


            ' Redraws the visible rows from the updated data.
            Reload画面上のリスト(True)

        End If
    End Sub

#End Region

    Public Sub New()
        MyBase.New()
        クライアントForm = New f請求_一覧
        ' The form is handed to Run before any data is loaded.
        Run.クライアントForm = DirectCast(クライアントForm, Windows.Forms.Form)
        Run.クライアントFormLoadCompeted = True
        クライアントForm.Cursor = Windows.Forms.Cursors.WaitCursor
        Try
            With クライアントForm

                ' On facility-type setups the 包括 checkbox is hidden, and the 利用者請求 checkbox is
                ' moved to its position.
                If Is施設系() Then
                    .CheckBox3.Visible = False
                    .chk利用者請求.Location = New System.Drawing.Point(.CheckBox3.Left, .CheckBox3.Top)
                End If

                ' Loads rows and fills the month combo before the delete handler is attached.
                Make初期データリスト(mCashManager.mRiyosya)

                AddHandler .btn削除.Click, AddressOf クライアントForm_btn一行削除
                ' Stays disabled until a row click enables it.
                .btn削除.Enabled = False
            End With

        Catch ex As Exception
            ' Shows the message and stack trace. The cursor reset after the Try still runs,
            ' because the error is caught here.
            MsgBox("請求 履歴一覧 でエラー - " + ex.Message + vbCr + ex.StackTrace)
            If _IsDebug() Then Stop
        End Try

        クライアントForm.Cursor = Windows.Forms.Cursors.Default
    End Sub

#Region " データの作成 "


#Region " これを 実施します "


    ''' <summary>
    '''  初期表示データリストを作成します
    ''' </summary>
    ''' <param name="LoadList"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
        '表示8項目のDataを集める
        一覧データリスト = New List(Of c一覧表示_データクラス)

        ' One data object is reused for every row. SetTo一覧表示データ copies its values into a fresh
        ' display record each time, so the reuse does not leak between rows.
        Dim データ As New cデータ_請求履歴

        Dim Ado1 As cAdo = fc.AdoObj_Seq

        Dim p一覧Data As c一覧表示_データクラス
        With Ado1
            .GetRs_SelectAll("T_請求管理_請求履歴一覧", , "[レコード更新情報]")
            Do Until .EOF

                データ.LoadData_Ado(Ado1)
                p一覧Data = New c一覧表示_データクラス
                データ.SetTo一覧表示データ(p一覧Data)

                ' Uses the month just copied into the display record, converted to era year-month
                ' text.
                cmbNengetuList.Add(fc.d日付関係.和暦YM(p一覧Data.表示用_請求対象年月), True)

                一覧データリスト.Add(p一覧Data)
                .MoveNext()
            Loop
        End With

        ' Built once, after all rows are read, so the combo reflects the whole table.
        make請求対象年月Combo()

    End Sub

#End Region


    Private Sub make請求対象年月Combo()
        With クライアントForm.cmb請求対象年月.Items
            .Clear()
            ' The first entry has an empty value and is selected by default below.
            .Add(New cComboData("(全て)", ""))

            ' Copies the collected texts, sorts them ascending and then reverses them, so the
            ' combo lists them in descending text order after "(全て)".
            Dim NengetuList As New List(Of String)(cmbNengetuList.List)
            NengetuList.Sort()
            NengetuList.Reverse()

            For Each s As String In NengetuList
                ' The stored text is already the era month that the list filter compares with.
                .Add(New cComboData(s, s))
            Next
            クライアントForm.cmb請求対象年月.SelectedIndex = 0

        End With

    End Sub
#End Region

#Region " Renew "

    ''' <summary>
    ''' After the base class refilters, the selection is cleared and delete is disabled, because the
    ''' old row may no longer be shown.
    ''' </summary>
    Public Overrides Sub Renew表示用リストBy条件一致()
        MyBase.Renew表示用リストBy条件一致()

        クライアントForm.btn削除.Enabled = False
        mClick行_更新キー = ""

    End Sub

    ''' <summary>
    ''' Sets the row key used by clicks and delete, then lays out eight text columns at fixed x
    ''' offsets. Starting at 5 and adding each width gives offsets 5, 130, 220, 380, 460, 580, 635
    ''' and 720.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        MyBase.Display1行分(cd, id)
        cd.内部キー = id.内部キー_請求履歴TBL_更新キー

        Dim TX As Integer

        Dim color1 As Color = System.Drawing.Color.Black

        TX = 5
        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)


        Create表示項目(cd, fc.d日付関係.和暦YMD(id.表示用_請求計算完了日時), TX, color1)
        TX += 125

        Create表示項目(cd, fc.d日付関係.和暦YM(id.表示用_請求対象年月), TX, color1)
        TX += 90

        Create表示項目(cd, id.表示用_請求先, TX, color1)
        TX += 160

        Create表示項目(cd, id.表示用_請求事業所番号, TX, color1)
        TX += 80

        Create表示項目(cd, id.表示用_請求内容, TX, color1)
        TX += 120

        ' The count gets a thousands separator and is then fixed to 5 half-width characters; for
        ' example, 1234 becomes "1,234".
        Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_請求該当者数, "#,##0"), 5), TX, color1)
        TX += 55

        Create表示項目(cd, id.表示用_請求出力先, TX, color1)
        TX += 85

        Create表示項目(cd, id.表示用_請求メモ, TX, color1)
        TX += 85

    End Sub

#End Region


    ''' <summary>
    ''' This screen reports no category-specific list display.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示

        Return en.XXリスト表示.リスト表示なし
    End Function
End Class

' Shows one received contact mail in a balloon dialog and records its chosen display color and
' read time. The constructor builds the form, makes it Run.クライアントForm and creates mData. After the
' form loads, クライアントForm_Myプログラム開始 runs 初期表示処理, which loads the row whose 更新キー equals
' Run.利用者一覧リスト付き_ダイアログ_補足情報 into mData and onto the screen. Color radio changes copy the color
' into mData through InvokeScreen2Data. The OK path then writes that color and today's date as
' 既読日時 to every row with the same 更新キー under a DB lock. mIs初期化中 stops the screen-to-data copy
' while the screen is still being filled.
Option Explicit On 

Imports System.Collections.Generic

Public Class cV4_日常業務吹き出し_メール_受信ボックス
    Inherits c日常業務吹き出し_共通
    Public WithEvents クライアントForm As fV4_吹き出し_連絡メール_受信ボックス
    Public 受信メール_更新キー As String
    Public mData As cデータ_連絡メール
    ''' <summary>
    ''' True until 初期表示処理 has filled the screen; while it is set, InvokeScreen2Data returns at once,
    ''' so the CheckedChanged events raised by InvokeData2Screen setting the radios cannot overwrite
    ''' mData.表示色.
    ''' </summary>
    Private mIs初期化中 As Boolean = True

    '初期化 ----------------------------------
    Public Sub New()
        'セッティング
        クライアントForm = New fV4_吹き出し_連絡メール_受信ボックス

        With クライアントForm
            .lblサービス種類タイトル.Visible = True
            .lbl受信日時.Text = ""
            .lblタイトル.Text = ""
            .lbl送信者名.Text = ""
            .txt内容.Text = ""
        End With

        ' The form that was current is kept in Run.SaveクライアントForm before this form takes its place
        ' in Run.クライアントForm.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()

        'データクラス
        Dim lst As List(Of cItemData) = CreateControlList() 'プロパティを使って検索項目のコントロールリストを作成"
        ' InvokeData2Screen replaces this object with the loaded record when a matching row
        ' exists; otherwise this one stays in use.
        mData = New cデータ_連絡メール(lst, "T_日常業務_簡易メール情報")

    End Sub

#Region " データ参照 "

    '=== 起動時等に参照するため必須 ===============
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    '=== /起動時等に参照するため必須 ==============

#End Region

    '--------------------------------------------
    '☆画面、各コントロール系☆ ---
    '--------------------------------------------
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Always accepts: the dialog result becomes OK and True is returned whatever isNew is.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    ''' <summary>
    ''' Controls this balloon does not have are reported as Nothing; only the background, OK button,
    ''' title picture and tooltip map to real controls.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl姓名() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl年月日() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property


    '=== フォームがロードされた後、必ず最後に読まれる関数 =========================
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Dim o画面 As fV4_吹き出し_連絡メール_受信ボックス = クライアントForm
        InitContorols() 'コントロールの入力情報初期化
        '初期表示
        初期表示処理()
    End Sub
    Private Sub AddHandler_Sub()

        'こちらでAddHandlerしないと、クライアントForm変数にイベントハンドラーが作成されない ----
        AddHandler クライアントForm.radio色_黒.CheckedChanged, AddressOf クライアントForm_radio色設定Click
        AddHandler クライアントForm.radio色_青.CheckedChanged, AddressOf クライアントForm_radio色設定Click
        AddHandler クライアントForm.radio色_赤.CheckedChanged, AddressOf クライアントForm_radio色設定Click
        ' All four color radios share one handler, so any change re-reads the selected color into
        ' mData.
        AddHandler クライアントForm.radio色_緑.CheckedChanged, AddressOf クライアントForm_radio色設定Click
    End Sub

    Private Sub クライアントForm_radio色設定Click(ByVal sender As Object, ByVal e As System.EventArgs)
        InvokeScreen2Data()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
    End Sub
    '=== 初期表示時 ================================================================
    Public Sub 初期表示処理()
        Dim o画面 As fV4_吹き出し_連絡メール_受信ボックス = クライアントForm
        初期表示_共通()

        Me.InvokeData2Screen()
        ' Cleared only after InvokeData2Screen, so the radio changes made while filling the screen
        ' are ignored.
        mIs初期化中 = False

        If "" = mData.更新キー Then
        End If

    End Sub
    Public Overrides Sub InvokeData2Screen()
        Dim o画面 As fV4_吹き出し_連絡メール_受信ボックス = クライアントForm
        Dim ado As cAdo = fc.AdoObj_Seq '共通

        '☆☆☆クラスオブジェクトに行id, 自己サービス種類を渡せば、以下のメソッドですべて読んでくれる☆☆☆☆☆
        '読込み処理
        With ado
            ' Single quotes in the key are doubled so the value stays inside the SQL string
            ' literal. Only the first matching row is read (Exit Do); if none matches, mData keeps
            ' the object made in the constructor.
            .GetRs_SelectAll("T_日常業務_簡易メール情報", "[更新キー] = '" & Replace(Run.利用者一覧リスト付き_ダイアログ_補足情報, "'", "''") & "'", "")
            Do Until .EOF
                mData = New cデータ_連絡メール
                mData.LoadData_Ado(ado)
                Exit Do
            Loop
        End With

        'データを画面に等
        With o画面
            .lbl受信日時.Text = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(mData.送信日時) & " " & fc.d日付関係.時間HM(mData.送信日時, False)
            ' The title is cut by Mid_半角文字数指定 to 30 half-width character widths for the label.
            .lblタイトル.Text = fc.s文字関係.Mid_半角文字数指定(mData.タイトル, 30, False)
            .lbl送信者名.Text = mData.送信者名
            .txt内容.Text = fc.s文字関係.DecodeChar(mData.内容, True)

            ' Black is checked first as the default, and each following line checks its radio only
            ' when 表示色 equals that color, so any value other than 青, 赤 or 緑 leaves black selected.
            .radio色_黒.Checked = True
            .radio色_青.Checked = "青" = mData.表示色
            .radio色_赤.Checked = "赤" = mData.表示色
            .radio色_緑.Checked = "緑" = mData.表示色

        End With

        'カテゴリリスト以外にデータがある場合、下記に書く
        '----------------------------------------

        画面_OK_ボタン.Enabled = True

    End Sub


    '=== 画面をデータクラスに入れるために読まれる関数　クライアントFormイベントハンドラより最後に呼ばれる ==========================
    Public Overrides Function InvokeScreen2Data() As Boolean
        'カテゴリリスト以外にデータがある場合、下記に書く
        '----------------------------------------
        If mIs初期化中 Then Return True

        MyBase.InvokeScreen2Data()
        With クライアントForm
            ' Each IIf keeps the previous value unless its radio is checked, so the last checked
            ' radio in black, blue, red, green order wins, and with none checked 表示色 stays as
            ' loaded.
            mData.表示色 = IIf(.radio色_黒.Checked, "黒", mData.表示色)
            mData.表示色 = IIf(.radio色_青.Checked, "青", mData.表示色)
            mData.表示色 = IIf(.radio色_赤.Checked, "赤", mData.表示色)
            mData.表示色 = IIf(.radio色_緑.Checked, "緑", mData.表示色)
        End With

        ' The result is the OK button state, which InvokeData2Screen sets to enabled for this
        ' balloon.
        Return 画面_OK_ボタン.Enabled
    End Function

    '=== 保存処理 OKボタンから呼ばれる ============================================
    '   個々の保存処理はここには書かない
    '   関数XXXXを呼ぶのみ
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        InvokeSaveData(True)
    End Sub

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        Dim adoObj As cAdo = fc.AdoObj_Upd  '共通
        ' updateProc runs inside LockありのDB更新; True is returned whatever that call does.
        adoObj.LockありのDB更新(AddressOf updateProc)
        Return True
    End Function
    '=== DB更新 =====================
    Private Function updateProc(ByVal adoObj As cAdo) As Boolean
        Dim dat As cデータ_連絡メール
        ' Rows are selected by the 更新キー of the record loaded in InvokeData2Screen.
        With adoObj
            'DBの出し入れ
            .GetRs_Update("T_日常業務_簡易メール情報", "[更新キー] = '" & Replace(mData.更新キー, "'", "''") & "'")    '0.5秒

            ' Each row with that key is loaded into a fresh object, so its other columns come from
            ' the row itself; only 表示色 (from mData) and 既読日時 (today) are changed before saving.
            Do Until .EOF
                'レコードごとにデータクラスを更新する
                dat = New cデータ_連絡メール(New List(Of cItemData), "T_日常業務_簡易メール情報")
                dat.LoadData_Ado(adoObj)

                'テーブルへの反映
                dat.表示色 = mData.表示色
                dat.既読日時 = fc.d日付関係.当日
                dat.SaveData_Ado(adoObj, False)
                .MoveNext()
            Loop

        End With

        Return True
    End Function

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This balloon shows no category list.
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class

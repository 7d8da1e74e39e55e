''' <summary>
''' Collects the care-record search conditions through the fケア記録_検索条件指定 dialog and keeps a copy per
''' login user in an XML file. The constructor fills the form with defaults and builds the category
''' rows, then shows the dialog, silently restores this user's saved entry, or rewrites it from the
''' defaults. The search button checks the dates, stores this user's entry through MakeWriteXML and
''' OutputXmlFile, and closes the form; cancel only sets a flag. get検索条件セット turns the form into a
''' 検索条件 on demand, or returns the earlier conditions after a cancel.
''' </summary>
Public Class cケア記録_画面制御_検索条件

    '-----------------------------------------------------
    '検索条件の保持
    '-----------------------------------------------------
    Private _p検索条件 As cケア記録_データ_検索条件.検索条件
    ''' <summary>
    ''' Holds the DefalutValue given to the constructor; after a cancel it is returned instead of
    ''' anything picked in the dialog.
    ''' </summary>
    Private _pOLD検索条件 As cケア記録_データ_検索条件.検索条件

    ''' <summary>
    ''' 指定された検索条件を返します。
    ''' 
    ''' キャンセルでクローズした場合は変更前の検索条件を返します。
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property get検索条件セット() As cケア記録_データ_検索条件.検索条件
        Get
            'キャンセルでクローズしていれば
            If _pIsキャンセル Then

                ' On cancel with no DefalutValue, this returns the snapshot makeClass took in the
                ' constructor right after SetValue, which holds the form defaults.
                If _pOLD検索条件 IsNot Nothing Then
                    Return _pOLD検索条件
                Else
                    Return _p検索条件
                End If
            Else
                '現在の指定をクラスへ変換
                makeClass()
                ' The cancel flag starts False, so when the dialog was never shown, each read
                ' rebuilds the conditions from the current form state.
                Return _p検索条件
            End If

        End Get
    End Property

    '-----------------------------------------------------
    '画面用、変数
    '-----------------------------------------------------
    Private _pIsキャンセル As Boolean = False
    ''' <summary>
    ''' One file next to the executable holds the entries of every user; entries are told apart by
    ''' 職員番号.
    ''' </summary>
    Private _pFileNameXml As String = My.Application.Info.DirectoryPath & "\CareDataInput.xml"
    ''' <summary>
    ''' Filled by RemakePanel分類リスト; its order becomes the child order of pnlサブ and the index order
    ''' of the saved 分類 arrays.
    ''' </summary>
    Private _p分類コントロールリスト As List(Of ケア記録_検索_分類行表示Ctl)

    '-----------------------------------------------------
    '検索条件指定画面
    '-----------------------------------------------------
    Private WithEvents fm As fケア記録_検索条件指定

    '-----------------------------------------------------
    '画面項目の名称
    '-----------------------------------------------------
    Private m分類_バイタル_名称 As String
    ''' <summary>
    ''' These names are assigned in SetValue and must be set before RemakePanel分類表示 builds the rows
    ''' that use them.
    ''' </summary>
    Private m分類_入浴記録_名称 As String
    Private m分類_排泄記録_名称 As String
    Private m分類_食事水分_名称 As String
    Private m分類_お便りノート_名称 As String
    Private m分類_サービス開始終了時刻_名称 As String
    Private m分類_機能訓練記録_名称 As String
    Private m分類_居住サービス記録_名称 As String

    '-----------------------------------------------------
    'Interval
    '-----------------------------------------------------
    Const LocationY As Integer = 0
    ''' <summary>
    ''' Row n of the category panel is placed at y = Interval * n, so with 43 the fifth row (n = 4)
    ''' sits at 172.
    ''' </summary>
    Const LocationX As Integer = 0
    Const Interval As Integer = 43


    ''' <summary>
    ''' ●InputXMLファイルに保存している検索条件保持クラスから
    ''' 
    ''' コントロールへデータを設定して
    '''
    ''' 検索画面を表示します
    ''' </summary>
    ''' <param name="IsOpen">検索画面を表示する</param>
    ''' <param name="DefalutValue">初期値として表示する検索条件</param>
    ''' <param name="IsClear">XMlの内容をクリアして初期状態に戻す</param>
    ''' <remarks></remarks>
    Public Sub New(Optional ByVal IsOpen As Boolean = True, Optional ByVal DefalutValue As cケア記録_データ_検索条件.検索条件 = Nothing, Optional ByVal IsClear As Boolean = False)

        '------------------------------------
        'コンストラクタ
        '------------------------------------
        _pOLD検索条件 = DefalutValue

        'コントロールの取得
        fm = New fケア記録_検索条件指定

        '------------------------------------
        'コントロールのイベント割付
        '------------------------------------
        AddHandler_Sub()

        '------------------------------------
        'コントロールへのデフォルトデータの登録
        '------------------------------------
        'コントロールへ標準値を設定
        SetValue()

        'コントロールのデータをクラスに設定
        makeClass()

        '------------------------------------
        '外部データの読込みとクラスへの設定
        '------------------------------------
        Dim Readclass As cケア記録_データ_検索条件.職員一覧
        ' Only used by the clear branch below.
        Dim WriteClass As cケア記録_データ_検索条件.職員一覧

        ' Order matters: SetValue fills defaults, makeClass snapshots them, and only then are
        ' DefalutValue, the XML entry or the clear applied.
        With fm
            'OLDデータがある場合には
            '初期値設定
            If DefalutValue IsNot Nothing Then
                ' IsSetDate is True here, so the start and end dates from DefalutValue replace the
                ' default range; the XML restore path keeps the defaults instead.
                SetClassToForm(DefalutValue, True)
            End If

            ' When IsOpen is True, IsClear is ignored; ShowDialog returns once Click_btn検索 or
            ' Click_btnキャンセル closes the form.
            If IsOpen Then
                '画面を表示
                .ShowDialog()

            ElseIf Not IsOpen And Not IsClear Then
                '画面を表示しない時は
                'Inputファイルを読み込む
                Readclass = ReadXml()
                ' ReadXml gives Nothing for a missing or unreadable file, leaving the defaults on
                ' the form.
                If Not Readclass Is Nothing Then

                    'クラスの内容をコントロールへ設定
                    SetXmlToClass(Readclass)
                End If
            ElseIf Not IsOpen And IsClear Then

                'データをクリアする
                WriteClass = MakeWriteXML()
                ' Clearing rewrites only this user's entry with the default values now on the
                ' form; other users' entries are copied through unchanged.
                OutputXmlFile(WriteClass)

            End If
        End With
    End Sub
    ''' <summary>
    ''' Replaces _p検索条件 with a fresh object each time, so earlier snapshots are not updated in
    ''' place.
    ''' </summary>
    Private Sub makeClass()
        '現在の指定をクラスへ変換
        _p検索条件 = GetDataClassFromForm()
    End Sub

    '-----------------------------------------------------
    '				検索条件の初期値の登録
    '-----------------------------------------------------
    '注　意：FormImEventを使って月選択した時に
    '　　　　リメイクしてはならない
    Private Sub SetValue()

        ' The default range runs from the date fc.d日付関係.翌月または前月 returns for today with -1, up to
        ' today.
        With fm
            '標準期間の登録
            .Date開始日._My日付 = fc.d日付関係.翌月または前月(fc.d日付関係.当日, -1)
            .Date終了日._My日付 = fc.d日付関係.当日

            '期間指定
            .rb期間指定有.Checked = True

            '分類コンボボックスの設定
            'あらかじめテキストをセットする
            m分類_バイタル_名称 = "バイタル記録"
            m分類_入浴記録_名称 = "入浴記録"
            m分類_排泄記録_名称 = "排泄記録"
            m分類_食事水分_名称 = "食事/水分摂取記録"
            m分類_機能訓練記録_名称 = "機能訓練記録"
            m分類_サービス開始終了時刻_名称 = "出欠席"
            m分類_お便りノート_名称 = "お便りノート"
            m分類_居住サービス記録_名称 = xConst.Get居住サービス_名称
            ' Fills the progress-record category combo before its index is set just below.
            Remake分類ComboList()

            '経過記録のコントロール
            .cmb経過記録分類.ComboBox1.SelectedIndex = 0
            .rb経過記録表示.Checked = True

            'サービス種類コンボボックスの設定
            .cmbサービス.init(False)
            .cmbサービス.Items.Add(New cComboData("(未設定)", ""))
            ' "(全て)" is inserted at index 0 after "(未設定)" was appended, so the default selection
            ' means all services; its key is "0", while "(未設定)" has key "".
            .cmbサービス.Items.Insert(0, New cComboData("(全て)", CType(0, String)))
            .cmbサービス.SelectedIndex = 0

            '職員コンボにもとづくパネル表示の内容送り
            .MyCombo職員情報1._Isリスト先頭に空行あり = False
            ' A Nothing finder builds the staff list with no filter; "(全員)" with key "" is then
            ' put at the top and selected.
            RemakeCombo職員情報List(Nothing)

            ' Must come after the category names above are assigned, since the row controls are
            ' built from them.
            RemakePanel分類表示()

        End With
    End Sub
    ''' <summary>
    ''' These handlers are attached before SetValue runs, so the Checked assignments made there pass
    ''' through the enable and disable handlers.
    ''' </summary>
    Private Sub AddHandler_Sub()
        'コントロールのイベント割付
        With fm
            ' Only the search and cancel buttons close the form and set _pIsキャンセル.
            AddHandler .btn検索.Click, AddressOf Click_btn検索
            AddHandler .btnキャンセル.Click, AddressOf Click_btnキャンセル
            AddHandler .rb期間指定有.CheckedChanged, AddressOf rb期間指定_CheckedChanged
            AddHandler .rb経過記録表示.CheckedChanged, AddressOf rb経過記録表示_CheckedChanged
        End With
    End Sub
    ''' <summary>
    ''' On a bad date range the message is shown and the dialog stays open; nothing is written.
    ''' </summary>
    Private Sub Click_btn検索(ByVal sender As System.Object, ByVal e As System.EventArgs)

        '日付チェック
        If Not 日付チェック() Then
            ShowMessage()
            Exit Sub
        Else

            'xmlへの書込み処理
            Dim WriteClass As cケア記録_データ_検索条件.職員一覧
            WriteClass = MakeWriteXML()
            OutputXmlFile(WriteClass)

            'IsCancel
            _pIsキャンセル = False
            ' Closing the form ends the ShowDialog call in the constructor.
            fm.Close()
        End If

    End Sub

    ''' <summary>
    ''' Nothing is written to the XML file on cancel.
    ''' </summary>
    Private Sub Click_btnキャンセル(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'IsCancel
        _pIsキャンセル = True
        fm.Close()
    End Sub
    Private Function 日付チェック() As Boolean
        With fm
            '開始日
            If .rb期間指定有.Checked And .Date開始日._My日付 > .Date終了日._My日付 Then
                Return False
            End If
            Return True
        End With
    End Function

    Private Sub ShowMessage()
        MsgBox("開始日が終了日よりも未来の日付です。")
    End Sub
    ''' <summary>
    ''' The handler copies the Checked state of rb期間指定有 to both date controls, so unchecking it
    ''' disables them.
    ''' </summary>
    Private Sub rb期間指定_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '期間指定を有にしているときだけ、呼ばれる
        With fm
            '開始日コントロールの動作指示
            .Date開始日.Enabled = .rb期間指定有.Checked

            '終了日コントロールの動作指示
            .Date終了日.Enabled = .rb期間指定有.Checked
        End With
    End Sub
    ''' <summary>
    ''' The category combo is usable only while progress records are shown.
    ''' </summary>
    Private Sub rb経過記録表示_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '経過記録選択コンボボックスの動作
        With fm
            '経過記録の分類 コンボの動作指示
            .cmb経過記録分類.Enabled = .rb経過記録表示.Checked
        End With

    End Sub
    ''' <summary>
    ''' The history name is set before the data load; "(全て)" with key "" is then put first and
    ''' selected.
    ''' </summary>
    Private Sub Remake分類ComboList()
        With fm
            .cmb経過記録分類._Myヒストリ項目名 = "経過記録_分類"
            .cmb経過記録分類._Myデータ読込み("", True, False)
            .cmb経過記録分類.ComboBox1.Items.Insert(0, New cComboData("(全て)", ""))
            .cmb経過記録分類.ComboBox1.SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' The finder is passed straight to the staff combo; the "(全員)" row is added after its list is
    ''' rebuilt.
    ''' </summary>
    Private Sub RemakeCombo職員情報List(ByVal argFinder As Finder職員情報)

        With fm
            .MyCombo職員情報1._InitCombo検索(argFinder)
            .MyCombo職員情報1.Items.Insert(0, New cComboData("(全員)", ""))
            .MyCombo職員情報1.SelectedIndex = 0
        End With

    End Sub
    ''' <summary>
    ''' The panel sits 89 pixels below the top of grp経過記録 with the same width; its height is the sum
    ''' of the row groupbox heights plus one Interval, so eight rows of 40 give 363.
    ''' </summary>
    Private Sub RemakePanel分類表示()

        '分類コントロールのリストを再生成
        RemakePanel分類リスト()

        'パネル分類
        With fm

            Dim _lbari As Integer '貼り付けた高さの総計
            Dim _index As Integer = 0 '次の貼り付けの場所のindex
            Dim wCtrl As ケア記録_検索_分類行表示Ctl
            'パネルの枠位置の設定
            .pnlサブ.Location = New Point(.grp経過記録.Location.X, .grp経過記録.Location.Y + 89)
            .pnlサブ.Width = .grp経過記録.Width
            _lbari = 0

            For Each wCtrl In _p分類コントロールリスト

                ' Rows are spaced by the fixed Interval, not by their own heights.
                wCtrl.Location = New Point(LocationX, LocationY + Interval * _index)
                .pnlサブ.Controls.Add(wCtrl)
                _index += 1
                _lbari += wCtrl.gb.Height 'グループボックスの高さを計算

            Next

            'パネルの枠高さの設定
            .pnlサブ.Height = _lbari + Interval
        End With
    End Sub
    ''' <summary>
    ''' Restoring matches rows by label text, not by position, so reordering rows here does not
    ''' break saved selections.
    ''' </summary>
    Private Sub RemakePanel分類リスト()
        Dim _Ctl As ケア記録_検索_分類行表示Ctl


        With fm
            '分類
            _p分類コントロールリスト = New List(Of ケア記録_検索_分類行表示Ctl)
            'バイタル
            _Ctl = New ケア記録_検索_分類行表示Ctl(1, 1, 1, m分類_バイタル_名称, m分類_バイタル_名称, 0, m分類_バイタル_名称 & "1")
            _p分類コントロールリスト.Add(_Ctl)

            '食事水分
            _Ctl = New ケア記録_検索_分類行表示Ctl(1, 1, 1, m分類_食事水分_名称, m分類_食事水分_名称, 0, m分類_食事水分_名称 & "2")
            _p分類コントロールリスト.Add(_Ctl)

            '排泄
            _Ctl = New ケア記録_検索_分類行表示Ctl(1, 1, 1, m分類_排泄記録_名称, m分類_排泄記録_名称, 0, m分類_排泄記録_名称 & "3")
            _p分類コントロールリスト.Add(_Ctl)

            '入浴記録
            _Ctl = New ケア記録_検索_分類行表示Ctl(1, 1, 1, m分類_入浴記録_名称, m分類_入浴記録_名称, 0, m分類_入浴記録_名称 & "4")
            _p分類コントロールリスト.Add(_Ctl)

            '機能訓練
            Dim flg機能訓練 As Boolean
            ' Each flag is True when either of the two listed entries of the office list is a
            ' non-empty string; If gives 1 or 0 and CType turns 1 into True.
            flg機能訓練 = CType(If(("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(15)) _
                                    OrElse _
                                    ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(65)), _
                                    1, 0), Boolean)
            Dim flg生活相談員 As Boolean
            flg生活相談員 = CType(If(("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(16)) _
                                      OrElse _
                                      ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(66)), _
                                      1, 0), Boolean)
            Dim flg看護職員 As Boolean
            flg看護職員 = CType(If(("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(72)) _
                                      OrElse _
                                      ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(74)), _
                                      1, 0), Boolean)
            ' The functional-training row is added when either the training flag or the
            ' nursing-staff flag is set.
            If flg機能訓練 OrElse flg看護職員 Then
                _Ctl = New ケア記録_検索_分類行表示Ctl(1, 0, 1, m分類_機能訓練記録_名称, m分類_機能訓練記録_名称, 0, m分類_機能訓練記録_名称 & "5")
                _p分類コントロールリスト.Add(_Ctl)
            End If

            ' The note and attendance rows are added when any of the three flags is set; with none
            ' set, GoTo SKIP jumps past them.
            If flg機能訓練 OrElse flg生活相談員 Then
                'これはtrueのとき
            ElseIf flg看護職員 Then
                'これはtrueのとき
            Else
                GoTo SKIP
            End If
            _Ctl = New ケア記録_検索_分類行表示Ctl(1, 0, 1, m分類_お便りノート_名称, m分類_お便りノート_名称, 0, m分類_お便りノート_名称 & "6")
            _p分類コントロールリスト.Add(_Ctl)
            _Ctl = New ケア記録_検索_分類行表示Ctl(1, 0, 1, m分類_サービス開始終了時刻_名称, m分類_サービス開始終了時刻_名称, 0, m分類_サービス開始終了時刻_名称 & "7")
            _p分類コントロールリスト.Add(_Ctl)
SKIP:

            '居住サービス実績記録表
            _Ctl = New ケア記録_検索_分類行表示Ctl(1, 1, 1, "居住・有料サービス", "居住・有料サービス", 0, m分類_居住サービス記録_名称 & "8")
            ' This row is always added; its label reads "居住・有料サービス", while its last argument is
            ' built from m分類_居住サービス記録_名称.
            _Ctl.rbメモあり.Text = "コメントあり"
            _p分類コントロールリスト.Add(_Ctl)

        End With
    End Sub

#Region "分類_XML書込み"
    ''' <summary>
    ''' Reads the whole file, then updates the login user's entry or appends a new one, and returns
    ''' the full list for OutputXmlFile; on any exception the file is deleted and Nothing is
    ''' returned.
    ''' </summary>
    Public Function MakeWriteXML() As cケア記録_データ_検索条件.職員一覧
        Dim WriteClass As cケア記録_データ_検索条件.職員一覧
        Dim Readclass As cケア記録_データ_検索条件.職員一覧
        Try

            Readclass = ReadXml()

            If Readclass Is Nothing OrElse Readclass.職員 Is Nothing Then
                '既存データなしの場合

                'データの設定
                Readclass = New cケア記録_データ_検索条件.職員一覧
                ' With no usable file the list starts with this user's entry alone.
                ReDim Readclass.職員(0)

                '職員番号のないデータの生成
                InitXmlClass_ALL(Readclass.職員(0), fm.pnlサブ.Controls.Count)

                'データの設定
                SetClassFromForm(Readclass.職員(0))

                'データの出力
                MakeWriteXML = Readclass
            Else
                'データありの場合

                Dim Count As Integer = Readclass.職員.Length - 1

                '　職員番号が存在すれば
                '　データの上書き（データクリア）
                '　職員番号が存在していなければ
                '　データの追加
                Dim flg As Boolean = False
                For i As Integer = 0 To Count
                    ' Only the first entry whose 職員番号 equals the login user id is overwritten; the
                    ' others stay as read.
                    If Readclass.職員(i).職員番号 = PropRes.LoginUserId Then
                        'データの設定
                        SetClassFromForm(Readclass.職員(i))

                        flg = True
                        Exit For
                    End If
                Next

                If flg = False Then
                    'データの追加
                    Dim CountClass As Integer = Readclass.職員.Length
                    Dim _WriteClass As New cケア記録_データ_検索条件.職員一覧
                    ' ReDim to the old Length makes room for one more entry: three entries give
                    ' indexes 0 to 3, and the new one goes to 3.
                    ReDim _WriteClass.職員(CountClass)

                    'コピー
                    For j As Integer = 0 To CountClass - 1
                        _WriteClass.職員(j) = Readclass.職員(j)
                    Next

                    '初期化
                    InitXmlClass_ALL(_WriteClass.職員(CountClass), fm.pnlサブ.Controls.Count)

                    'データの設定
                    SetClassFromForm(_WriteClass.職員(CountClass))

                    '書込みデータの返送
                    MakeWriteXML = _WriteClass


                Else
                    '書込みデータの返送
                    MakeWriteXML = Readclass
                End If


            End If


        Catch ex As Exception

            'とにかく、もう一度データの書込みを行う
            '現在のデータの生成
            Try
                ' A failed delete is ignored as well, so the method still returns Nothing.
                System.IO.File.Delete(_pFileNameXml)
            Catch

            End Try

            ' With Nothing returned, OutputXmlFile leaves an empty file.
            MakeWriteXML = Nothing

        End Try
    End Function
    ''' <summary>
    ''' The StreamWriter overwrites the whole file; if WriteClass is Nothing the file is left empty,
    ''' and every exception is swallowed.
    ''' </summary>
    Private Sub OutputXmlFile(ByVal WriteClass As cケア記録_データ_検索条件.職員一覧)
        Try
            'ファイルを作成
            If System.IO.File.Exists(_pFileNameXml) = False Then
                'Input
                '新規ファイル作成
                System.IO.File.Create(_pFileNameXml).Close()
            End If

            Dim writer As System.IO.StreamWriter = New System.IO.StreamWriter(_pFileNameXml)
            Try

                If WriteClass Is Nothing Then
                    writer.Close()
                    Exit Sub
                End If
                'XMLにする 
                Dim serializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(cケア記録_データ_検索条件.職員一覧))

                'XMLデータファイルへ書込む
                serializer.Serialize(writer, WriteClass)
                writer.Close()

            Catch ex As Exception
                If writer IsNot Nothing Then
                    writer.Close()
                End If
            End Try
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sizes 分類 to the row count, then stores the user id, period flag, keyword, progress-record
    ''' settings, reporter, service and each row's selection with its label; the dates are not
    ''' written.
    ''' </summary>
    Private Sub SetClassFromForm(ByRef WriteClass As cケア記録_データ_検索条件.検索条件)
        With fm
            'データクリア
            Dim Count分類 As Integer = .pnlサブ.Controls.Count
            InitXmlClass_Control(WriteClass, Count分類)

            WriteClass.職員番号 = PropRes.LoginUserId.ToString()
            WriteClass.期間指定有 = .rb期間指定有.Checked

            WriteClass.キーワード = .txtキーワード.Text

            WriteClass.経過記録表示 = .rb経過記録表示.Checked

            ' A Nothing SelectedItem makes this cast throw, which reaches the catch in
            ' MakeWriteXML.
            WriteClass.経過記録分類 = CType(.cmb経過記録分類.ComboBox1.SelectedItem, cComboData).内部キー
            WriteClass.報告者番号 = .MyCombo職員情報1._Selected職員Key

            'サービス種類
            WriteClass.サービス種類番号 = .cmbサービス._Selectedbyサービス種別番号
            WriteClass.サービス種類名 = .cmbサービス.Text

            '分類の選択１
            '分類の選択２
            '分類の選択３
            '分類の選択４
            '分類の選択５
            '分類の選択６
            Dim Ctl As ケア記録_検索_分類行表示Ctl
            For i As Integer = 0 To Count分類 - 1
                ' Every child of pnlサブ is read as a category row control.
                Ctl = .pnlサブ.Controls(i)
                WriteClass.分類(i) = New cケア記録_データ_検索条件.コントロール情報
                WriteClass.分類(i).選択 = Ctl.CheckedRadioBtn
                WriteClass.分類(i).名称 = Ctl.lbl分類.Text
            Next
        End With
    End Sub
#End Region

#Region "分類_クラス生成"
    ''' <summary>
    ''' Builds a fresh condition object from the form with a blank 職員番号 and the current dates; this
    ''' is what get検索条件セット returns.
    ''' </summary>
    Private Function GetDataClassFromForm() As cケア記録_データ_検索条件.検索条件

        Dim ResetValue As New cケア記録_データ_検索条件.検索条件
        'データクリア
        Dim Count分類 As Integer = fm.pnlサブ.Controls.Count
        InitXmlClass_ALL(ResetValue, Count分類)

        ResetValue.職員番号 = ""
        ResetValue.期間指定有 = fm.rb期間指定有.Checked


        ResetValue.キーワード = fm.txtキーワード.Text

        ResetValue.開始日 = fm.Date開始日._My日付
        ResetValue.終了日 = fm.Date終了日._My日付
        'サービス種類
        If fm.cmbサービス.SelectedItem IsNot Nothing Then
            ResetValue.サービス種類番号 = fm.cmbサービス._Selectedbyサービス種別番号
            ResetValue.サービス種類名 = fm.cmbサービス.Text

        End If

        ResetValue.経過記録表示 = fm.rb経過記録表示.Checked
        If fm.cmb経過記録分類.ComboBox1.SelectedItem IsNot Nothing Then
            ResetValue.経過記録分類 = CType(fm.cmb経過記録分類.ComboBox1.SelectedItem, cComboData).内部キー

        End If
        If fm.MyCombo職員情報1 IsNot Nothing Then
            ResetValue.報告者番号 = fm.MyCombo職員情報1._Selected職員Key
        End If
        Dim wCtrl As ケア記録_検索_分類行表示Ctl
        For i As Integer = 0 To Count分類 - 1
            wCtrl = fm.pnlサブ.Controls(i)
            ResetValue.分類(i) = New cケア記録_データ_検索条件.コントロール情報
            ResetValue.分類(i).選択 = wCtrl.CheckedRadioBtn
            ResetValue.分類(i).名称 = wCtrl.lbl分類.Text
        Next

        Return ResetValue
    End Function
    ''' <summary>
    ''' ByRef replaces the caller's object with a new one; 分類 is resized only when there is more
    ''' than one row.
    ''' </summary>
    Private Sub InitXmlClass_ALL(ByRef arg As cケア記録_データ_検索条件.検索条件, ByVal Count分類 As Integer)
        arg = New cケア記録_データ_検索条件.検索条件
        If Count分類 > 1 Then
            ReDim arg.分類(0 To Count分類 - 1)
        End If

    End Sub
    ''' <summary>
    ''' Unlike InitXmlClass_ALL, this keeps the caller's object and only resizes 分類, again only for
    ''' more than one row.
    ''' </summary>
    Private Sub InitXmlClass_Control(ByRef arg As cケア記録_データ_検索条件.検索条件, ByVal Count分類 As Integer)
        If Count分類 > 1 Then
            ReDim arg.分類(0 To Count分類 - 1)
        End If

    End Sub
#End Region

#Region "分類_XML読込み"
    ''' <summary>
    ''' Returns Nothing when the file is missing or cannot be deserialized; XmlResolver is Nothing,
    ''' so external references are not resolved.
    ''' </summary>
    Private Function ReadXml() As cケア記録_データ_検索条件.職員一覧
        Try

            'データの取得
            '既存データの取得
            Dim reader As New System.Xml.XmlTextReader(_pFileNameXml)
            reader.XmlResolver = Nothing
            Try
                If System.IO.File.Exists(_pFileNameXml) = True Then

                    'XMLにする
                    Dim serializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(cケア記録_データ_検索条件.職員一覧))

                    'XMLデータファイルを開く
                    Dim obj As Object = serializer.Deserialize(reader)

                    'オブジェクトをキャスト
                    Dim setting As cケア記録_データ_検索条件.職員一覧 = CType(obj, cケア記録_データ_検索条件.職員一覧)

                    'ファイルを閉じる
                    reader.Close()


                    Return setting
                Else
                    Return Nothing
                End If


            Catch ex As Exception
                'ファイルを閉じる
                If reader IsNot Nothing Then
                    reader.Close()
                End If
                Return Nothing
            End Try

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Every entry matching the login user is applied in order, so a later duplicate wins; any
    ''' exception leaves the form as it is.
    ''' </summary>
    Private Sub SetXmlToClass(ByVal ReadClass As cケア記録_データ_検索条件.職員一覧)
        Try
            '読み込んだXMLファイルを再現
            For Each Class検索条件 As cケア記録_データ_検索条件.検索条件 In ReadClass.職員
                If Class検索条件 Is Nothing Then
                    Continue For
                ElseIf Class検索条件.職員番号 = PropRes.LoginUserId Then
                    '職員番号で照合(LOGINユーザIDとの照合)
                    SetClassToForm(Class検索条件, False)
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' IsSetDate chooses whether the saved dates replace the ones on the form.
    ''' </summary>
    Private Sub SetClassToForm(ByVal ReadClass As cケア記録_データ_検索条件.検索条件, ByVal IsSetDate As Boolean)
        ''Xmlから読込んだクラスをデータコントロールへ表示
        Dim Class職員 As cケア記録_データ_検索条件.検索条件
        Class職員 = ReadClass

        With fm

            '期間指定の有無
            .rb期間指定有.Checked = Class職員.期間指定有
            ' Both radio buttons of each pair are set explicitly, so the form matches the saved
            ' flag whatever was checked before.
            .rb期間指定無.Checked = Not (Class職員.期間指定有)

            '期間指定があるとき
            If IsSetDate Then
                .Date開始日._My日付 = Class職員.開始日
                .Date終了日._My日付 = Class職員.終了日
            End If

            .txtキーワード.Text = Class職員.キーワード

            '経過記録
            .rb経過記録表示.Checked = Class職員.経過記録表示
            .rb経過記録非表示.Checked = Not (Class職員.経過記録表示)

            'コンボボックスをForで回してChangedイベントをヒットさせてリメイク

            '分類
            For i As Integer = 0 To .cmb経過記録分類.ComboBox1.Items.Count - 1
                ' If no item has the saved key, the current selection stays.
                If Class職員.経過記録分類 = CType(.cmb経過記録分類.ComboBox1.Items(i), cComboData).内部キー Then
                    .cmb経過記録分類.ComboBox1.SelectedIndex = i
                    Exit For
                End If
            Next

            'サービス種類
            .cmbサービス._Selectedbyサービス種別番号 = Class職員.サービス種類番号

            '分類の選択１
            '分類の選択２
            '分類の選択３
            '分類の選択４
            '分類の選択５
            '分類の選択６
            'Panel サブの分類に再現を行う
            Dim Ctl As ケア記録_検索_分類行表示Ctl
            For j As Integer = 0 To .pnlサブ.Controls.Count - 1
                ' For each row, the first saved entry whose 名称 equals the row label sets its
                ' selection; Nothing entries are skipped and rows with no match keep their current
                ' choice.
                For Each Class分類 As cケア記録_データ_検索条件.コントロール情報 In Class職員.分類
                    If Class分類 Is Nothing Then
                        Continue For
                    End If
                    Ctl = .pnlサブ.Controls(j)
                    If Class分類.名称 = Ctl.lbl分類.Text Then
                        Ctl.CheckedRadioBtn = Class分類.選択
                        Exit For
                    End If
                Next
            Next

            '記録者（職員情報からの選択）
            For i As Integer = 0 To .MyCombo職員情報1.Items.Count - 1
                ' Same key match for the reporter; an unknown 報告者番号 leaves "(全員)" or whatever is
                ' selected.
                If Class職員.報告者番号 = CType(.MyCombo職員情報1.Items(i), cComboData).内部キー Then
                    .MyCombo職員情報1.SelectedIndex = i
                    Exit For
                End If
            Next

        End With

    End Sub


#End Region

End Class

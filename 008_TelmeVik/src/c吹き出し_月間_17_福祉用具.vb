''' <summary>
''' Drives the popup for entering one welfare-equipment rental line in a monthly schedule. It binds
''' an f吹き出し_17_福祉用具 form to the shared popup base class and fills the rental-kind and product
''' combos from the cached equipment master. Each input change runs InvokeScreen2Data, which copies
''' the form into the schedule data, checks the product code and the care level of the first and
''' last selected days, and then either shows an error or rebuilds the schedule and its units. The
''' private flag mIsScreen2Dataの処理中 is shared by every handler as a re-entry guard. It starts True,
''' so all events are ignored until 初期表示処理 clears it. The required order is the constructor, then
''' クライアントForm_Myプログラム開始, which builds the combos and then runs 初期表示処理.
''' </summary>
Public Class c吹き出し_月間_17_福祉用具
    Inherits c吹き出し_画面_共通
    ''' <summary>
    ''' The constructor makes this form Run.クライアントForm and keeps the previous one in
    ''' Run.SaveクライアントForm.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_17_福祉用具
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' The array has 32 slots, but only indices 1 to 31 are filled and read, one per calendar day.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' The constructor always allocates this with 32 slots; every slot stays False when no list is
    ''' passed in.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
#Region "コンストラクタ"
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール17_福祉用具,
                     ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean,
                    ByVal i中山間地域事業所リスト As List(Of String), ByVal i中山間地域利用者リスト As List(Of String), ByVal iスケジュール内全事業所リスト As List(Of String))
        ' The schedule's service type, converted to an integer, is handed to m事業所リスト as
        ' JigyosyoListOptionFukidasiSyurui.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_17_福祉用具
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        ' Handlers are attached before mData exists; this is harmless because the guard flag is
        ' still True, so every handler returns at once.
        Me.AddHandler_Sub()
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ, Nothing)

        チェック用中山間地域事業所リスト = i中山間地域事業所リスト
        チェック用中山間地域利用者リスト = i中山間地域利用者リスト
        チェック用スケジュール内全事業所リスト = iスケジュール内全事業所リスト

        Dim ii As Integer
        ' The array is always allocated so that 初期表示_共通 receives a non-null array even when no
        ' list was given.
        ReDim m提供票日付リスト(31)
        ' The calendar is enabled only when a day list is supplied; otherwise its Enabled state is
        ' not touched here.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            For ii = 1 To 31
                m提供票日付リスト(ii) = i提供票_日付リスト(ii)
            Next
        End If

        For ii = 1 To 31
            ' riyosyaInf.保険証情報 is read here without a Nothing check, so it must be set before
            ' construction.
            m要介護度リスト(ii) = riyosyaInf.保険証情報.要介護リスト(ii)
        Next

        ' When the debug "other info" tab is hidden, the master panel moves up 27 pixels to close
        ' the gap.
        If PropIni.IsDebug_その他情報タブ表示 = False Then
            クライアントForm.base福祉用具貸与マスター用.Top -= 27
        End If
    End Sub

#Region "Myプロパティ - 画面コントロール "
    ''' <summary>
    ''' The overrides below map the base class's generic screen slots onto this form's controls.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル() As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property
    ''' <summary>
    ''' This screen has no time inputs, so the start and end time slots return Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            Return クライアントForm.lbl開始日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
        Get
            Return クライアントForm.lbl終了日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg() As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数() As Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン() As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            Return クライアントForm.Panel2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域事業所() As CheckBox
        Get
            Return クライアントForm.CheckBox1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_中山間地域利用者() As CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property

    ''' <summary>
    ''' A monthly screen has no weekday, so this returns an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return ""
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Builds a fresh schedule object for the given period. All fields except the dates and care
    ''' level are copied from the current schedule data, which InvokeScreen2Data keeps in sync with
    ''' the form.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim oスケジュール As c月間スケジュール17_福祉用具 = Nothing
        Dim i要介護度 As String

        With CType(Me.mData.スケジュールデータ, c月間スケジュール17_福祉用具)
            ' The care level comes from the 1–31 list at the index fc.d日付関係.日付D_Int returns for
            ' the start date.
            i要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

            oスケジュール = New c月間スケジュール17_福祉用具(
                fc.ToInt(.サービス種類, False), True, .更新キー, jjV2, mData.請求_利用者情報.公費リスト,
               サービス開始日時, サービス終了日時, i要介護度, .サービスコード,
               .貸与品の種類, .貸与品の価格, .運搬費, .商品コード, .連番, .Is中山間地域_事業所加算, .Is中山間地域_利用者加算, .登録コード)
        End With
        Return oスケジュール
    End Function
#End Region
#Region "イベント処理"

    ''' <summary>
    ''' InitContorols must run before the combos are filled, and 初期表示処理 runs last, after the
    ''' rental-kind combo exists.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With クライアントForm
            InitContorols()
            .dateカレンダー.Visible = True
            MakeCombo貸与品の種類(クライアントForm.cmb貸与品の種類, False)
        End With
        Me.初期表示処理()
    End Sub
    ''' <summary>
    ''' Adds 13 items with keys "1001" to "1013". When is予防 is set, "予防" goes after the number, e.g.
    ''' "3.予防特殊寝台" with key "1003". The display text is later stored as 貸与品の種類 and used in history
    ''' names; the key becomes サービスコード.
    ''' </summary>
    Public Shared Sub MakeCombo貸与品の種類(ByVal combo As ComboBox, ByVal is予防 As Boolean)
        With combo
            .Items.Clear()
            Dim i予防 As String

            i予防 = CStr(IIf(is予防, "予防", ""))

            .Items.Add(New cComboData("1." & i予防 & "車いす", "1001"))
            .Items.Add(New cComboData("2." & i予防 & "車いす付属品", "1002"))
            .Items.Add(New cComboData("3." & i予防 & "特殊寝台", "1003"))
            .Items.Add(New cComboData("4." & i予防 & "特殊寝台付属品", "1004"))
            .Items.Add(New cComboData("5." & i予防 & "床ずれ防止用具", "1005"))
            .Items.Add(New cComboData("6." & i予防 & "体位変換器", "1006"))
            .Items.Add(New cComboData("7." & i予防 & "手すり", "1007"))
            .Items.Add(New cComboData("8." & i予防 & "スロープ", "1008"))
            .Items.Add(New cComboData("9." & i予防 & "歩行器", "1009"))
            .Items.Add(New cComboData("10." & i予防 & "歩行補助つえ", "1010"))
            .Items.Add(New cComboData("11." & i予防 & "徘徊感知機器", "1011"))
            .Items.Add(New cComboData("12." & i予防 & "移動用リフト", "1012"))
            .Items.Add(New cComboData("13." & i予防 & "自動排泄処理装置", "1013"))
        End With
    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' No checks happen here; validation is done in InvokeScreen2Data, which writes ErrMsg instead
    ''' of rejecting.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        '現在ここでのチェックなし
        Return True

    End Function

    ''' <summary>
    ''' Restores the form from the stored schedule, then clears the guard flag and rebuilds once.
    ''' </summary>
    Public Sub 初期表示処理()
        Dim ii As Integer
        Dim oスケジュール As c月間スケジュール17_福祉用具
        Dim oItem As cComboData
        With クライアントForm
            oスケジュール = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール17_福祉用具)

            ' Selects the kind whose key equals the stored サービスコード; if none matches, the selection
            ' is left as it is.
            For ii = 0 To .cmb貸与品の種類.Items.Count - 1
                oItem = DirectCast(.cmb貸与品の種類.Items(ii), cComboData)
                If oItem.内部キー = oスケジュール.サービスコード Then
                    .cmb貸与品の種類.SelectedIndex = ii
                End If
            Next

            '前回値を取得
            If "" <> oスケジュール.貸与品の種類 Then
                ' History names use the stored kind name, which matches the names
                ' InvokeScreen2Data builds from the combo text. Each value is restored into its
                ' own history slot.
                .hist貸与品の価格._Myヒストリ項目名 = "用具貸与_価格_" & oスケジュール.貸与品の種類
                .hist貸与品の価格._Myデータ取得または設定 = CStr(oスケジュール.貸与品の価格)
            End If
            If "" <> oスケジュール.貸与品の種類 Then
                .hist商品コード._Myヒストリ項目名 = "用具貸与_商品コード_" & oスケジュール.貸与品の種類
                .hist商品コード._Myデータ取得または設定 = oスケジュール.商品コード
            End If
            If "" <> oスケジュール.貸与品の種類 Then
                .hist運搬費._Myヒストリ項目名 = "用具貸与_運搬費_" & oスケジュール.貸与品の種類
                .hist運搬費._Myデータ取得または設定 = CStr(oスケジュール.運搬費)
            End If

            ' On first display the flag is still at its initial True, so this call returns at
            ' once; the call at the end does the rebuild.
            If "" <> mData.スケジュールデータ.サービスコード Then InvokeScreen2Data()
            If PropIni.IsDebug_その他情報タブ表示 Then
                ' The product combo is filled at startup only when the debug tab is shown;
                ' otherwise it is filled later by remake商品名.
                MakeCombo商品名(クライアントForm.cmb商品名, Me.mData.スケジュールデータ.福祉用具用_登録コード, oスケジュール.サービスコード, oスケジュール.FK_事業所)
            End If
            Me.初期表示_共通(m提供票日付リスト)
            ' No handler can clear the flag before this point, so every event raised while the
            ' form was being filled was ignored.
            mIsScreen2Dataの処理中 = False     '初期表示の場合、イベントが動くので、Falseになっている必要あり...たぶん。
            Me.InvokeScreen2Data()
        End With
        ' The office list is refreshed after the schedule has been rebuilt.
        m事業所リスト.RefreshJigyosyoList()
    End Sub

    ''' <summary>
    ''' Re-entry guard shared by InvokeScreen2Data, クライアントForm_Value_Changed, クライアントForm_cmb商品名Click
    ''' and カテゴリ別共通リスト_Click. Setting controls from inside one of them raises TextChanged events
    ''' that would otherwise recurse.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    ''' <summary>
    ''' Reads the form, writes the values into the schedule, validates them, and then either records
    ''' an error or replaces the schedule with a rebuilt one. It always returns True, including when
    ''' it is skipped because of the guard.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        '備品の説明を再構成する
        If mIsScreen2Dataの処理中 Then Return True
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim i名称 As String = ""
        Dim i価格 As Integer = 0
        Dim i商品コード As String = ""
        Dim i運搬費 As Integer = 0
        Dim is事業所同時にセットされる事業所を含む As Boolean
        Dim iサービスコード As String = ""
        Dim iErrMsg As String
        Dim mm As Integer
        Dim oItem As cComboData
        Dim oスケジュール As c月間スケジュール17_福祉用具
        Dim i開始月間 As Integer, iEnd月間 As Integer
        Dim is違う要介護度 As String

        oスケジュール = DirectCast(Me.mData.スケジュールデータ, c月間スケジュール17_福祉用具)

        With クライアントForm
            ' OK is disabled at the start of every rebuild, including rebuilds that end in an
            ' error.
            .btnOK.Enabled = False
            .hist貸与品の価格.MaxLength = 6
            .hist商品コード.MaxLength = 20

            ' With no kind selected, the name and service code stay empty and are written to the
            ' schedule as empty.
            If クライアントForm.cmb貸与品の種類.SelectedItem IsNot Nothing Then
                oItem = DirectCast(クライアントForm.cmb貸与品の種類.SelectedItem, cComboData)
                i名称 = oItem.表示テキスト情報(0).表示テキスト
                iサービスコード = oItem.内部キー

                .hist貸与品の価格._Myヒストリ項目名 = "用具貸与_価格_" & i名称
                .hist商品コード._Myヒストリ項目名 = "用具貸与_商品コード_" & i名称
                .hist運搬費._Myヒストリ項目名 = "用具貸与_運搬費_" & i名称
            End If
            i価格 = fc.ToInt(.hist貸与品の価格._Myデータ取得または設定, False)
            i商品コード = .hist商品コード._Myデータ取得または設定
            i運搬費 = fc.ToInt(.hist運搬費._Myデータ取得または設定, False)
        End With

        With oスケジュール
            .貸与品の種類 = i名称
            .貸与品の価格 = i価格
            .商品コード = i商品コード
            .運搬費 = i運搬費
            .連番 = .連番
            .サービスコード = iサービスコード

            ' Whether the office is one of the company's own providers; this alone decides the
            ' required-code and half-width checks below.
            is事業所同時にセットされる事業所を含む = mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(.サービス種類, False), .FK_事業所)
            Debug.Print("更新キー:" & .更新キー)

            iErrMsg = ""
            If "" = .商品コード Then
                If is事業所同時にセットされる事業所を含む Then
                    iErrMsg = "自社の提供事業所では、商品コードは必須です"
                End If
            End If
            ' The registration code is cleared first, so an empty product selection stores an
            ' empty code.
            .登録コード = ""
            If クライアントForm.cmb商品名.SelectedItem IsNot Nothing Then
                .登録コード = DirectCast(クライアントForm.cmb商品名.SelectedItem, cComboData).内部キー
            End If

            If iErrMsg = "" Then
                i開始月間 = 0
                iEnd月間 = 0
                ' Finds the first and last selected calendar days; for example, selecting 5, 12
                ' and 20 gives a start of 5 and an end of 20.
                For mm = 1 To 31
                    If クライアントForm.dateカレンダー._My選択日リスト(mm) Then
                        i開始月間 = mm
                        Exit For
                    End If
                Next
                For mm = 31 To 1 Step -1
                    If クライアントForm.dateカレンダー._My選択日リスト(mm) Then
                        iEnd月間 = mm
                        Exit For
                    End If
                Next
                ' The care-level check runs only when at least one day is selected and no earlier
                ' error was found.
                If 0 < i開始月間 AndAlso 0 < iEnd月間 Then
                    If Me.請求_利用者情報.保険証情報 IsNot Nothing Then
                        ' The default reason is a care-level mismatch. It becomes "no insurance
                        ' card" when that day's entry is empty. For example, a start of "要介護2" and
                        ' an end of "要支援1" gives the end-date mismatch message.
                        is違う要介護度 = "要介護度が異なる"
                        If "" = Me.請求_利用者情報.保険証情報.要介護リスト(i開始月間) Then
                            is違う要介護度 = "被保険者証が存在しない"
                        End If
                        ' Both the start day and the end day must contain "要介護". The start day is
                        ' tested first, so a bad start date reports only the start error.
                        If InStr(Me.請求_利用者情報.保険証情報.要介護リスト(i開始月間), "要介護") > 0 Then
                            If InStr(Me.請求_利用者情報.保険証情報.要介護リスト(iEnd月間), "要介護") > 0 Then
                            Else
                                If "" = Me.請求_利用者情報.保険証情報.要介護リスト(iEnd月間) Then
                                    is違う要介護度 = "被保険者証が存在しない"
                                End If
                                iErrMsg = "終了日付は、" & is違う要介護度 &
                                      "ため「" & c請求_基本.Getサービス種類名称(Me.mData.スケジュールデータ.intサービス種類, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                            End If
                        Else
                            iErrMsg = "開始日付は、" & is違う要介護度 &
                                  "ため「" & c請求_基本.Getサービス種類名称(Me.mData.スケジュールデータ.intサービス種類, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"

                        End If
                    End If
                End If
            End If

            '商品コードのチェック
            If is事業所同時にセットされる事業所を含む Then
                ' CR, LF and tab are removed before the width check. The code counts as
                ' non-half-width when fc.s文字関係.LenB differs from Len. This check can overwrite an
                ' earlier error message.
                i商品コード = Replace(i商品コード, vbCrLf, "")
                i商品コード = Replace(i商品コード, Chr(13), "")
                i商品コード = Replace(i商品コード, Chr(10), "")
                i商品コード = Replace(i商品コード, Chr(9), "")
                If fc.s文字関係.LenB(i商品コード) <> Len(i商品コード) Then
                    iErrMsg = "商品コードには半角文字をセットしてください。 - (" & i商品コード & ")"
                Else
                    .商品コード = i商品コード
                End If
            End If

            ' On error, the message is stored on the schedule, the units label is cleared and
            ' nothing is rebuilt.
            If "" <> iErrMsg Then
                'スケジュールは作成しない
                .ErrMsg = iErrMsg
                With クライアントForm
                    .lblMsg.Text = iErrMsg
                    .lblMsg.Refresh()
                    .lbl単位数.Text = ""
                    .lbl単位数.Refresh()

                    .picタイトル.Refresh()
                End With
            Else
                ' The rebuilt schedule object replaces the current one in mData.
                Me.mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算
            End If
        End With
        mIsScreen2Dataの処理中 = False     '初期表示の場合、イベントが動くので、Falseになっている必要あり...たぶん。
        Return True
    End Function

    ''' <summary>
    ''' A kind change clears the product selection, product code and price under the guard, so those
    ''' clears do not trigger nested rebuilds. The carriage cost is kept. The schedule is then
    ''' rebuilt, and the product list is refilled for the new kind.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        If sender.Equals(クライアントForm.cmb貸与品の種類) Then
            If クライアントForm.cmb貸与品の種類.Visible Then
                Me.mIsScreen2Dataの処理中 = True
                クライアントForm.cmb商品名.SelectedIndex = -1
                クライアントForm.hist商品コード._Myデータ取得または設定 = ""
                クライアントForm.hist貸与品の価格._Myデータ取得または設定 = ""
                Me.mIsScreen2Dataの処理中 = False
            End If
        End If

        Me.InvokeScreen2Data()

        If sender.Equals(クライアントForm.cmb貸与品の種類) Then
            Me.remake商品名()
        End If

    End Sub

    ''' <summary>
    ''' The four value inputs all go to the same rebuild handler; the product combo has its own
    ''' handler, which copies master data first.
    ''' </summary>
    Private Sub AddHandler_Sub()

        AddHandler クライアントForm.cmb貸与品の種類.TextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.hist貸与品の価格._MyTextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.hist商品コード._MyTextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.hist運搬費._MyTextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb商品名.TextChanged, AddressOf クライアントForm_cmb商品名Click
    End Sub

    ''' <summary>
    ''' Saves the three history values when OK is pressed, so the next entry of the same kind can
    ''' offer them.
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()
        クライアントForm.hist貸与品の価格._Myデータ保存("")
        クライアントForm.hist商品コード._Myデータ保存("")
        クライアントForm.hist運搬費._Myデータ保存("")
    End Sub

    ''' <summary>
    ''' An empty registration code is passed, so only active products are listed, filtered by the
    ''' selected kind key and the schedule's office.
    ''' </summary>
    Private Sub remake商品名()
        '右下の商品名を再集計する
        Dim i種類 As String = ""
        Dim iPK_Key As String = ""
        Dim i事業所 As String = ""

        If クライアントForm.cmb貸与品の種類.SelectedItem IsNot Nothing Then
            i種類 = DirectCast(クライアントForm.cmb貸与品の種類.SelectedItem, cComboData).内部キー
        End If

        i事業所 = Me.mData.スケジュールデータ.FK_事業所

        MakeCombo商品名(クライアントForm.cmb商品名, iPK_Key, i種類, i事業所)
    End Sub

    ''' <summary>
    ''' Copies the chosen product's master data into the kind, price and code fields, and sets a
    ''' tooltip. It then refilters by the product's office and finally runs the normal rebuild.
    ''' </summary>
    Private Sub クライアントForm_cmb商品名Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iFK_事業所 As String = ""
        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        Me.mIsScreen2Dataの処理中 = True

        With クライアントForm
            Set用具貸与情報(.cmb商品名, .cmb貸与品の種類, .hist貸与品の価格, .hist商品コード, iFK_事業所)

            If "" <> iFK_事業所 Then
                Dim d用具貸与 As cデータ_登録_用具貸与
                ' The tooltip shows the registration code, the name and the formatted price; for
                ' example, 12000 becomes "12,000".
                d用具貸与 = mCashManager.Get用具貸与情報(DirectCast(.cmb商品名.SelectedItem, cComboData).内部キー)
                .ToolTip1.SetToolTip(.cmb商品名, _
                    d用具貸与.登録コード & " " & _
                    d用具貸与.商品名 & " (\" & _
                    Format(fc.ToInt(d用具貸与.価格, False), "##,###") & _
                ")")

            Else
                .ToolTip1.SetToolTip(.cmb商品名, "")
            End If
        End With


        ' The flag must be cleared before カテゴリ別共通リスト_Click, which exits while it is set.
        Me.mIsScreen2Dataの処理中 = False
        If "" <> iFK_事業所 Then
            ' iFK_事業所 stays empty when no product is selected or the blank entry is chosen; in
            ' that case no office refilter happens.
            Me.カテゴリ別共通リスト_Click(iFK_事業所)
        End If

        Me.クライアントForm_Value_Changed(sender, e)

    End Sub

    ''' <summary>
    ''' Runs the base handler, then refills the product list for the given office and the current
    ''' kind, keeping the current product selected if it is still listed. If the blank entry ends up
    ''' selected, the price and code are cleared.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)

        With クライアントForm
            If Me.mIsScreen2Dataの処理中 Then Exit Sub
            Me.mIsScreen2Dataの処理中 = True

            Dim i貸与品の種類キー As String = ""
            If .cmb貸与品の種類.SelectedItem IsNot Nothing Then i貸与品の種類キー = DirectCast(.cmb貸与品の種類.SelectedItem, cComboData).内部キー
            Dim iPK_Key As String = ""
            If .cmb商品名.SelectedItem IsNot Nothing Then iPK_Key = DirectCast(.cmb商品名.SelectedItem, cComboData).内部キー
            MakeCombo商品名(.cmb商品名, iPK_Key, i貸与品の種類キー, PK_Key)
            Me.mIsScreen2Dataの処理中 = False

            If .cmb商品名.SelectedItem IsNot Nothing Then
                iPK_Key = DirectCast(.cmb商品名.SelectedItem, cComboData).内部キー
                If "" = iPK_Key Then
                    .hist貸与品の価格._Myデータ取得または設定 = ""
                    .hist商品コード._Myデータ取得または設定 = ""
                End If
            End If
        End With

    End Sub

#End Region

#Region "検索関連"


    ''' <summary>
    ''' Does nothing when no product is selected, and leaves oFK_事業所 as the caller passed it. A
    ''' master entry with an empty registration code clears the price and code. Otherwise it aligns
    ''' the kind combo, fills the price and code, and returns the product's office.
    ''' </summary>
    Public Shared Sub Set用具貸与情報(ByVal cmb商品名 As ComboBox, ByVal cmb貸与品の種類 As ComboBox, ByVal hist貸与品の価格 As MyHistoryCombo, ByVal hist商品コード As MyHistoryCombo, ByRef oFK_事業所 As String)
        Dim d用具貸与 As cデータ_登録_用具貸与
        If cmb商品名.SelectedItem Is Nothing Then Exit Sub

        d用具貸与 = mCashManager.Get用具貸与情報(DirectCast(cmb商品名.SelectedItem, cComboData).内部キー)
        If "" = d用具貸与.登録コード Then
            hist貸与品の価格._Myデータ取得または設定 = ""
            hist商品コード._Myデータ取得または設定 = ""
        Else
            ' The kind is changed only when it differs; if no kind item has the product's kind
            ' key, the selection is left unchanged.
            If cmb貸与品の種類.SelectedItem IsNot Nothing AndAlso DirectCast(cmb貸与品の種類.SelectedItem, cComboData).内部キー = d用具貸与.貸与品の種類 Then
            Else
                '種類を合わせる
                Dim aData As cComboData
                For Each aData In cmb貸与品の種類.Items
                    If aData.内部キー = d用具貸与.貸与品の種類 Then
                        cmb貸与品の種類.SelectedItem = aData
                        Exit For
                    End If
                Next
            End If
            ' Values are written only when their trimmed text differs, so equal values raise no
            ' change events.
            If Trim(hist貸与品の価格._Myデータ取得または設定) <> Trim(d用具貸与.価格) Then
                hist貸与品の価格._Myデータ取得または設定 = d用具貸与.価格
            End If

            If Trim(hist商品コード._Myデータ取得または設定) <> Trim(d用具貸与.商品コード) Then
                hist商品コード._Myデータ取得または設定 = d用具貸与.商品コード
            End If

            oFK_事業所 = d用具貸与.FK_サービス事業者
        End If
    End Sub

    ''' <summary>
    ''' Reloads the equipment master, then lists a blank entry followed by each product that matches
    ''' the filters. Empty filters match everything.
    ''' </summary>
    Public Shared Sub MakeCombo商品名(ByVal combo As ComboBox, ByVal i登録コード As String, ByVal i検索条件_貸与品の種類 As String, ByVal i検索条件_FK_事業所 As String)
        Dim d As cComboData
        Dim dItem As cComboData = Nothing
        Dim d用具貸与 As cデータ_登録_用具貸与

        mCashManager.Reload福祉用具マスター専用(True, Date.MinValue)

        With combo
            .Items.Clear()

            .Items.Add(New cComboData("", ""))

            For Each d用具貸与 In mCashManager.m用具貸与List
                If d用具貸与 Is Nothing Then Continue For
                ' An inactive product is still listed when it is the given registration code, so
                ' an existing schedule keeps showing it.
                If d用具貸与.有効フラグ Then
                Else
                    If d用具貸与.登録コード <> i登録コード Then
                        Continue For
                    End If
                End If
                If "" <> i検索条件_FK_事業所 Then
                    If d用具貸与.FK_サービス事業者 <> i検索条件_FK_事業所 Then
                        Continue For
                    End If
                End If
                If "" <> i検索条件_貸与品の種類 Then
                    If d用具貸与.貸与品の種類 <> i検索条件_貸与品の種類 Then
                        Continue For
                    End If
                End If
                d = New cComboData(d用具貸与.商品名, d用具貸与.登録コード)

                .Items.Add(d)

                ' If the registration code appears more than once, the last match is selected; if
                ' it is not found, the blank first entry is selected.
                If d.内部キー = i登録コード Then
                    dItem = d
                End If
            Next

            If dItem Is Nothing Then
                .SelectedIndex = 0
            Else
                .SelectedItem = dItem
            End If
        End With
    End Sub
#End Region

End Class

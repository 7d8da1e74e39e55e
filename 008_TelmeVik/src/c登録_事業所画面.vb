' Controls a registration screen for service provider records. The constructor builds the client
' form, hides it, attaches a furigana helper to the name box and creates the data object from the
' form's control list. On program start it loads the record for the selected key, pushes it to the
' screen, reveals the controls and enables them only when a key exists. IsDataOK runs before a
' save: it checks the provider number, reserved numbers and duplicates in the table, then required
' fields, and finally the service-type checks.
Imports TelmeVik.fc

Partial Public Class c登録_事業所画面
    Inherits c画面_基本

    ''' <summary>
    ''' Filter template for the provider primary key column; {0} takes the key value.
    ''' </summary>
    Private mFindStr As String = "[PK_サービス事業者] = '{0}'"

    Private mKey1 As String = "", mKey2 As String = "", mKey3 As String = "", mKey4 As String = ""
    Private mOrderStr As String = ""

    Private WithEvents m名称ふりがな As IMEComp.Furigana
    ''' <summary>
    ''' VB array bounds are inclusive, so (99) gives slots 0 to 99, which covers the service indices
    ''' 11 to 98 scanned in IsDataOK.
    ''' </summary>
    Private mサービス種類プロパティ_画面リスト(99) As GroupBox

    ''' <summary>
    ''' Makes the service-type icons load once, even when the program-start handler runs again.
    ''' </summary>
    Private mIsIconLoaded As Boolean = False
    Private mIconサービス種類コントロールリスト(99) As MyImageボタン

    Private m保険外サービス_リスト() As cデータ_登録_保険外サービス


    Private mIs画面切替え直前 As Boolean = False

    ''' <summary>
    ''' クライアントフォームを作成するコンストラクタです
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        クライアントForm = New f登録_事業所画面
        '画面をコントロールする前に非表示にする
        初期処理前_コントロール非表示()

        ' Declared WithEvents, so handlers in this class receive the helper's events for the name
        ' text box.
        m名称ふりがな = New IMEComp.Furigana(クライアントForm.txt名称)

        AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True


        'XMLに定義されたコントロールに対応するItemDataのリストを作成する
        With クライアントForm
            ' Moves CheckBox6 onto GroupBox46's position and puts it behind the other controls.
            .CheckBox6.Location = .GroupBox46.Location
            .CheckBox6.SendToBack()
        End With
        ' Builds the control list first, because the data object is constructed from it.
        Dim iList As List(Of cItemData) = MyBase.CreateControlList()
        'データクラスを作成する
        mData = New cデータ_登録_事業所(iList, DB_TBL_NAME)

        initサービス種類コントロール()

        ' With the debug flag off, the label and checkbox are hidden and their parent shrinks to
        ' 64 pixels.
        If PropIni.IsDebug_訪問看護_定期巡回 = False Then
            With クライアントForm
                .Label388.Visible = False
                .CheckBox13.Visible = False
                .CheckBox13.Parent.Height = 64
            End With
        End If

        With クライアントForm
            .lbl保険外_表示件数.Text = "表示件数：0件"
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()

        If mIsIconLoaded = False Then
            mIsIconLoaded = True
            initIconサービス種類()
        End If

        ' Only the second argument carries a value: the currently selected key.
        InvokeLoadData("", mFirstCare_共通情報.Selected事業所Key, "", "", "", "")

        'PKが確定したので、保険スキーマから値の取得を行う為
        'まず値の表示を行う
        InvokeData2Screen()
        bcShow利用者パネル(mFirstCare_共通情報.Selected事業所Key)

        With クライアントForm
            .PictureBox1.Visible = True
            .PictureBox1.Refresh()
            .lbl名称_見出し.Visible = True
            .lbl名称_見出し.Refresh()
            .pic氏名.Visible = True
            .pic氏名.Refresh()

            .PictureBox2.Visible = True
            .PictureBox2.Refresh()
            .アイコン自社.BringToFront()

            ' The list holds only the own-company icon and is passed to the call that shows all
            ' controls.
            Dim iList As New List(Of Control)
            iList.Add(.アイコン自社)

            初期処理前_コントロール全表示(iList)
            .chk予防支援_委託先.Visible = m認証.Is包括支援版
            .chkFAX送信対象.Visible = m認証.IsFax送信サービス OrElse PropIni.isDebug実績報告FAX送信票利用可能

            SetTelTextBoxEnabled()

        End With


        ShowIconサービス種類()

        ' With an empty selected key, as for a new record, this passes False and the controls stay
        ' disabled.
        MyBase.初期状態_コントロール全有効化(Not "" = mFirstCare_共通情報.Selected事業所Key)

        Notifyカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property


    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        With Me.mData

            '事業所自己作成エラーチェック
            If d被保険者証新規作成.Prefix仮事業所番号_自己作成 = .事業所番号 Then
                If "自己作成" = mData.名称 Then
                    If .有効フラグ = False Then
                        MsgBox("「自己作成」は無効にできません。")
                        Return False
                    End If
                End If
            End If


            If "" = .事業所番号 Then

                PropMsg.Show("6201", , "事業所番号")
                クライアントForm.txt事業所番号.Focus()
                Return False

            Else
                '●事業所番号全部ゼロは実績でのサービス事業所無指定にて使用している為、
                'ユーザーの使用を禁止する

                If "0000000000" = mData.事業所番号 OrElse "9999999999" = mData.事業所番号 AndAlso "" = .更新キー Then
                    MsgBox("事業所番号が全て「０」または「９」はシステムで使用済みのため、" & vbCr & "登録できません")

                    ' Holding Shift lets validation go on past this message instead of returning.
                    If My.Computer.Keyboard.ShiftKeyDown = False Then
                        クライアントForm.txt事業所番号.Focus()
                        Return False
                    End If

                End If
            End If

            Dim cAdo As cAdo = fc.AdoObj_Seq
            ' When editing, the current row is excluded through its 更新キー. Single quotes in the
            ' number are doubled for the SQL literal.
            If "" <> mData.更新キー Then
                cAdo.GetRs_SelectAll(DB_TBL_NAME, String.Format("[事業所番号] = '{0}' And [更新キー] <> '{1}'", mData.事業所番号.Replace("'", "''"), mData.更新キー), "")
            Else
                cAdo.GetRs_SelectAll(DB_TBL_NAME, String.Format("[事業所番号] = '{0}'", mData.事業所番号.Replace("'", "''")), "")
            End If

            ' A duplicate is only a warning; answering Yes continues.
            If cAdo.EOF = False Then
                If vbNo = MsgBox("同一の事業所番号を持つサービス事業所が他にも存在します。" & vbCr & "それでも保存しますか？" & vbCr & vbCr & _
                      "　　事業所名称：" & cAdo.GetString("名称"), MsgBoxStyle.YesNo) Then

                    Return False
                End If
            End If

            ' The number must be numeric and exactly 10 characters long.
            If fc.s文字関係.Is数値(.事業所番号, True, True) = False OrElse 10 <> Len(.事業所番号) Then
                PropMsg.Show("8001")
                クライアントForm.txt事業所番号.Focus()
                Return False
            End If


            If "" = .名称_ﾌﾘｶﾞﾅ Then
                PropMsg.Show("6201", , "ふりがな")
                クライアントForm.txt名称ふりがな.Focus()
                Return False

            End If
            If "" = .名称 Then
                PropMsg.Show("6201", , "名称")
                クライアントForm.txt名称.Focus()
                Return False

            End If

            ' A FAX number is required only when the record is marked for FAX sending.
            If .FAX送信対象フラグ = True Then
                If "" = .FAX.Trim Then
                    PropMsg.Show("6201", , "FAX番号")
                    クライアントForm.MyTel3.Focus()
                    Return False
                End If
            End If


            'ー「関わりのあるサービス」が一つでも指定された時必須
            Dim bIsOK As Boolean = True
            ' bIsOK stays True only if none of indices 11 to 98 is set. Indices 28, 38–39 and
            ' 71–77 also raise the extra number flag; for example, a set index 72 clears bIsOK and
            ' sets the flag.
            Dim isCmsNumberChkHani As Boolean = False
            For i = 11 To 98
                If mData(i) Then
                    bIsOK = False
                    If (71 <= i AndAlso i <= 77) OrElse _
                        38 <= i AndAlso i <= 39 OrElse _
                        28 = i Then
                        isCmsNumberChkHani = True
                    End If
                End If
            Next

            If bIsOK = False Then
                ' A region class that converts to 0 counts as missing.
                If 0 = ToInt(.地域区分, False) Then
                    PropMsg.Show("6202", , "地域区分")
                    クライアントForm.txt名称.Focus()
                    Return False
                End If
                If "" = .事業区分 Then
                    PropMsg.Show("6202", , "事業区分")
                    クライアントForm.txt名称.Focus()
                    Return False
                End If
            End If


        End With

        Dim isOK As Boolean = False
        isOK = Isサービス種類エラーチェック()

        If isOK Then
            ' The extra number check is reached only when the service-type checks passed and the
            ' business class does not convert to 5.
            If 5 <> ToInt(mData.事業区分, False) Then
                If isCmsNumberChkHaniCheck(isOK) Then
                End If
            End If
        End If

        Return isOK

    End Function
End Class

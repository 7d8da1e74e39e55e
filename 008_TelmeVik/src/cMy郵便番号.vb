' Ties the postal code box to three address inputs (prefecture, city and rest), each either a
' MyHistoryCombo or a plain control, and syncs them both ways. The address from a found code,
' delivered through Searched, is written into the inputs, and a complete address typed into the
' inputs is reverse-looked-up to fill in the code. Both directions run only while is郵便番号住所取得可能 is
' set, which key presses, combo clicks and WM_PASTE on the four controls turn on. The
' address-to-code path turns it off again, and mIsEventIgnore keeps the code it writes from being
' echoed back into the inputs.
Imports fc.fcDll郵便番号辞書

Public Class cMy郵便番号
    Inherits MyYubin
    Private eventListenerZip As WndProcListener
    Private eventListener都道府県 As WndProcListener
    Private evenLlistener市区町村 As WndProcListener
    Private eventListener住所 As WndProcListener
    Public Property is郵便番号住所取得可能() As Boolean = False
    Public Property _p入力_都道府県() As Control
    Public Property _p入力_市区町村() As Control
    Public Property _p入力_住所() As Control
    ''' <summary>
    ''' The three input properties must be set before Load. If any is Nothing, no handlers or paste
    ''' listeners are attached at all, not even for the code box.
    ''' </summary>
    Private Sub cMy郵便番号_Load(sender As Object, e As EventArgs) Handles Me.Load
        If _p入力_都道府県 Is Nothing _
            OrElse _p入力_市区町村 Is Nothing _
            OrElse _p入力_住所 Is Nothing Then
            Exit Sub
        End If
        If TypeOf _p入力_都道府県 Is MyHistoryCombo Then
            Dim mHc As MyHistoryCombo = TryCast(_p入力_都道府県, MyHistoryCombo)
            AddHandler mHc._MyTextChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler mHc.ComboBox1.KeyDown, AddressOf JyusyoCotrollsKeyDown
            AddHandler mHc._MySelectedValueChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler mHc.ComboBox1.Click, AddressOf JyusyoCotrollsSelectedValueChanged
        Else
            AddHandler _p入力_都道府県.TextChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler _p入力_都道府県.KeyDown, AddressOf JyusyoCotrollsKeyDown
        End If
        If TypeOf _p入力_市区町村 Is MyHistoryCombo Then
            Dim mHc As MyHistoryCombo = TryCast(_p入力_市区町村, MyHistoryCombo)
            AddHandler mHc._MyTextChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler mHc.ComboBox1.KeyDown, AddressOf JyusyoCotrollsKeyDown
            AddHandler TryCast(_p入力_市区町村, MyHistoryCombo)._MySelectedValueChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler mHc.ComboBox1.Click, AddressOf JyusyoCotrollsSelectedValueChanged
        Else
            AddHandler _p入力_市区町村.TextChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler _p入力_市区町村.KeyDown, AddressOf JyusyoCotrollsKeyDown
        End If
        If TypeOf _p入力_住所 Is MyHistoryCombo Then
            Dim mHc As MyHistoryCombo = TryCast(_p入力_住所, MyHistoryCombo)
            AddHandler mHc._MyTextChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler mHc.ComboBox1.KeyDown, AddressOf JyusyoCotrollsKeyDown
            AddHandler mHc._MySelectedValueChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler mHc.ComboBox1.Click, AddressOf JyusyoCotrollsSelectedValueChanged
        Else
            AddHandler _p入力_住所.TextChanged, AddressOf ev都道府県か市区町村か住所_TextChanged
            AddHandler _p入力_住所.KeyDown, AddressOf JyusyoCotrollsKeyDown
        End If
        ' 貼り付け時も郵便番号住所取得可能
        eventListenerZip = New WndProcListener(Me.TextBox1)
        eventListener都道府県 = New WndProcListener(_p入力_都道府県)
        evenLlistener市区町村 = New WndProcListener(_p入力_市区町村)
        eventListener住所 = New WndProcListener(_p入力_住所)
        AddHandler eventListenerZip.ContextMenuPasteRaised, AddressOf TextBox1_ContextMenuPasteRaised
        AddHandler eventListener都道府県.ContextMenuPasteRaised, AddressOf JyusyoCotrollsPasted
        AddHandler evenLlistener市区町村.ContextMenuPasteRaised, AddressOf JyusyoCotrollsPasted
        AddHandler eventListener住所.ContextMenuPasteRaised, AddressOf JyusyoCotrollsPasted
    End Sub
    ''' <summary>
    ''' Reads each input through _Myデータ取得または設定 for a MyHistoryCombo and through Text otherwise. An
    ''' input that is Nothing leaves its argument unchanged, so callers pass in "" first.
    ''' </summary>
    Private Sub s_set都道府県と市区町村と住所(ByRef o都道府県 As String, ByRef o市区町村 As String, ByRef o住所 As String)
        If _p入力_都道府県 IsNot Nothing Then
            If TypeOf _p入力_都道府県 Is MyHistoryCombo Then
                Dim mHc都道府県 As MyHistoryCombo = TryCast(_p入力_都道府県, MyHistoryCombo)
                o都道府県 = mHc都道府県._Myデータ取得または設定
            Else
                o都道府県 = _p入力_都道府県.Text
            End If
        End If
        If _p入力_市区町村 IsNot Nothing Then
            If TypeOf _p入力_市区町村 Is MyHistoryCombo Then
                Dim mHc市区町村 As MyHistoryCombo = TryCast(_p入力_市区町村, MyHistoryCombo)
                o市区町村 = mHc市区町村._Myデータ取得または設定
            Else
                o市区町村 = _p入力_市区町村.Text
            End If
        End If
        If _p入力_住所 IsNot Nothing Then
            If TypeOf _p入力_住所 Is MyHistoryCombo Then
                Dim mHc住所 As MyHistoryCombo = TryCast(_p入力_住所, MyHistoryCombo)
                o住所 = mHc住所._Myデータ取得または設定
            Else
                o住所 = _p入力_住所.Text
            End If
        End If
    End Sub
    Private Sub ev都道府県か市区町村か住所_TextChanged(sender As Object, e As EventArgs)
        Dim mMsg As Win32API.MSG
        ' While messages in the range &H100 to &H108 are still queued for Run.クライアントForm's window,
        ' this returns early without clearing the flag, so a later change does the lookup.
        If Win32API.PeekMessage(mMsg, Run.クライアントForm.Handle, &H100, &H108, Win32API.PeekMsgOption.PM_NOREMOVE) = True Then
            Exit Sub
        End If
        If is郵便番号住所取得可能 Then
            Dim mゆう住所 As String
            Dim m都道府県 As String = ""
            Dim m市区町村 As String = ""
            Dim m住所 As String = ""
            s_set都道府県と市区町村と住所(m都道府県, m市区町村, m住所)
            If "" <> m住所 Then
                ' All three parts must be non-empty. The lookup key is prefecture, city and rest
                ' joined by tabs, with the current code passed alongside.
                If "" = m都道府県 OrElse "" = m市区町村 OrElse "" = m住所 Then
                    '必要なデータが抜けていた場合は処理を行わない
                Else
                    mゆう住所 = m郵便番号辞書DLL呼出し用.f_Get郵便番号辞書_住所から郵便番号の逆引き _
                        (m都道府県 & vbTab & m市区町村 & vbTab & m住所, Me.TextBox1.Text)
                    If "" <> mゆう住所 AndAlso _My郵便番号 <> mゆう住所 Then
                        ' The setter reaches TextChanged and the lookup, which raises Searched
                        ' synchronously. While the flag is held true, evSearched returns instead
                        ' of overwriting the inputs.
                        Dim ie As Boolean = mIsEventIgnore
                        mIsEventIgnore = True
                        _My郵便番号 = mゆう住所
                        mIsEventIgnore = ie
                    End If
                End If
            End If
            ' Cleared even when nothing was looked up, so each reverse lookup needs a new key
            ' press, click or paste.
            is郵便番号住所取得可能 = False
        End If
    End Sub
    Private mIsEventIgnore As Boolean
    Private mIsMsgIgnore As Boolean
    Private Sub evSearched(sender As MyYubin, jusyoData As Yubin_Address) Handles Me.Searched
        If Not is郵便番号住所取得可能 Then
            Exit Sub
        End If
        If mIsEventIgnore Then
            Exit Sub
        End If
        If _p入力_都道府県 Is Nothing _
            AndAlso _p入力_市区町村 Is Nothing _
            AndAlso _p入力_住所 Is Nothing Then
            Exit Sub
        End If
        Dim m都道府県 As String = ""
        Dim m市区町村 As String = ""
        Dim m住所 As String = ""
        s_set都道府県と市区町村と住所(m都道府県, m市区町村, m住所)
        If "" = m都道府県 AndAlso "" = m市区町村 AndAlso "" = m住所 Then
            '入力がないんであれば動作しない
        Else
            Dim ngmJyusyo As String = m都道府県 & m市区町村 & m住所
            Dim agmJyusyo As String = jusyoData.PrefectureKanji & jusyoData.CityKanji & jusyoData.AreaKanji
            ' Inputs that already begin with the found address are left alone: with inputs "A",
            ' "B", "C 1-2" and a result of "A", "B", "C", the text "ABC 1-2" starts with "ABC".
            If Mid(ngmJyusyo, 1, Len(agmJyusyo)) = agmJyusyo Then
                Exit Sub
            End If
            ' The Yes/No prompt appears only when the rest-of-address input has text and
            ' mIsMsgIgnore is off. Entirely empty inputs are filled without asking.
            If mIsMsgIgnore Then
            Else
                If "" <> m住所 Then
                    If vbNo = MsgBox("新しい住所を再設定しますか？" & vbCr & vbCr & "新住所【" _
                                    & jusyoData.PrefectureKanji _
                                    & jusyoData.CityKanji _
                                    & jusyoData.AreaKanji & "】",
                                        MsgBoxStyle.YesNo) Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Each input is written through the same combo-or-Text choice used for reading.
        If _p入力_都道府県 IsNot Nothing Then
            If TypeOf _p入力_都道府県 Is MyHistoryCombo Then
                Dim mHc都道府県 As MyHistoryCombo = TryCast(_p入力_都道府県, MyHistoryCombo)
                mHc都道府県._Myデータ取得または設定 = jusyoData.PrefectureKanji
            Else
                _p入力_都道府県.Text = jusyoData.PrefectureKanji
            End If
        End If
        If _p入力_市区町村 IsNot Nothing Then
            If TypeOf _p入力_市区町村 Is MyHistoryCombo Then
                Dim mHc市区町村 As MyHistoryCombo = TryCast(_p入力_市区町村, MyHistoryCombo)
                mHc市区町村._Myデータ取得または設定 = jusyoData.CityKanji
            Else
                _p入力_市区町村.Text = jusyoData.CityKanji
            End If
        End If
        If _p入力_住所 IsNot Nothing Then
            If TypeOf _p入力_住所 Is MyHistoryCombo Then
                Dim mHc住所 As MyHistoryCombo = TryCast(_p入力_住所, MyHistoryCombo)
                mHc住所._Myデータ取得または設定 = jusyoData.AreaKanji
            Else
                _p入力_住所.Text = jusyoData.AreaKanji
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets TextBox1 directly, so the value is reformatted by TextChanged rather than
    ''' zipValidFormat. Only the confirmation prompt is skipped, and the inputs are still written
    ''' only if the sync flag was already set.
    ''' </summary>
    Public Sub s_Disp値_警告メッセージ抑制あり(i値 As String)
        mIsMsgIgnore = True
        Me.TextBox1.Text = i値
        mIsMsgIgnore = False
    End Sub

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'cMy郵便番号
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.Name = "cMy郵便番号"
        Me.Size = New System.Drawing.Size(63, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private Sub TextBox1_ContextMenuPasteRaised(sender As Object) '郵便番号
        is郵便番号住所取得可能 = True
    End Sub
    ''' <summary>
    ''' The base handler is bound with Handles on an Overridable method, so this override runs for
    ''' TextBox1's KeyDown. The flag is set for every key, including ones the base then suppresses.
    ''' </summary>
    Protected Overrides Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs)
        is郵便番号住所取得可能 = True
        MyBase.TextBox1_KeyDown(sender, e)
    End Sub
    Private Sub JyusyoCotrollsPasted(sender As Object)
        is郵便番号住所取得可能 = True
    End Sub
    Private Sub JyusyoCotrollsKeyDown(sender As Object, e As KeyEventArgs)
        is郵便番号住所取得可能 = True
    End Sub
    Private Sub JyusyoCotrollsSelectedValueChanged(sender As Object, e As EventArgs)
        is郵便番号住所取得可能 = True
    End Sub
End Class

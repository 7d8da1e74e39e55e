''' <summary>
''' Hosts the MyCalendar1 control as a top-most popup that closes whenever it is deactivated, so
''' clicking elsewhere dismisses it. The second constructor seeds the displayed month and a
''' preselected day. Clicking a day sets DialogResult to OK, closes the form, stores the clicked
''' date in MyCalendar1 and re-raises the click as _MyCalendarClick. _My選択日付 afterwards reads that
''' stored date. Before each day button is drawn, on certain tab sheets chosen by Run.MinorNo, the
''' form fills the button's first drawing entry with a grey "○" when a record or journal entry
''' exists for that date.
''' </summary>
Public NotInheritable Class MyDateForCalendar
    ''' <summary>
    ''' The click handler overwrites _Myデフォルト年月 with the clicked date, so after a click this returns
    ''' the selected day rather than the initial month.
    ''' </summary>
    Public ReadOnly Property _My選択日付() As Date
        Get
            Return MyCalendar1._Myデフォルト年月
        End Get
    End Property

    Private Sub MyDateForCalendar_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Debug.Print("Form_Activated")
    End Sub
    Private Sub MyDateForCalendar_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate


        Debug.Print("MyDateForCalendar Form De Activate")

        Me.Close()


    End Sub

    Private Sub MyDateForCalendar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        Debug.Print("MyDateForCalendar Form Leave")
    End Sub

    Private Sub MyDateForCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If isNullDate(PropRes.日付ダイアログ_選択した日付) = False Then
        End If
        Me.TopMost = True
    End Sub

    Private Sub MyCalendar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MyDateForCalendar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Debug.Print("Form_LostFocus")
    End Sub

    Private Sub MyDateForCalendar_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseCaptureChanged
        Debug.Print("MouseCapture Changed!")
    End Sub

    '----------------------------------------------------------------------------------------
    '
    ' Class : MyCalendar1
    ' 機能  : 日付が選ばれたときのイベント
    ' 備考  : 
    '----------------------------------------------------------------------------------------


    Public Event _MyCalendarClick(ByVal sender As MyCalendar, _
                                   ByVal clickDate As Date)
    Private Sub MyCalendar1_MyClick(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean) Handles MyCalendar1._MyClick
        ' The statements after Close still run within this handler, so the date is stored and the
        ' event raised once close has been requested.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        MyCalendar1._Myデフォルト年月 = clickDate
        'イベント発生
        RaiseEvent _MyCalendarClick(sender, clickDate)                  'クリックイベントへ

    End Sub


    Private Sub MyCalendar1_MyClose(ByVal sender As MyButton) Handles MyCalendar1.MyClose
        Me.Close()

    End Sub
    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    Public Sub New(ByVal defaultDate As Date, ByVal is始めから日付を選択する As Boolean)
        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        MyCalendar1._Myデフォルト年月 = defaultDate
        ' When is始めから日付を選択する is False this value is replaced with 0 instead of the one derived
        ' from defaultDate.
        MyCalendar1._Myデフォルト日付 = fc.d日付関係.日付D_Int(defaultDate)
        If is始めから日付を選択する = False Then
            MyCalendar1._Myデフォルト日付 = 0
        End If


    End Sub

    'デリゲートおよびイベントにつなぐ関数
    '--------------------------------------------------
    'イベントハンドラ
    Private Sub クライアントForm_カレンダー年月Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles MyCalendar1._My前月ボタン_Click, MyCalendar1._My前年ボタン_Click, _
                                                MyCalendar1._My翌月ボタン_Click, MyCalendar1._My翌年ボタン_Click
        ' Month and year navigation forces a repaint only on the 日常業務_業務日誌 sheet.
        Select Case Run.MinorNo
            Case en.タブシート_番号.日常業務_業務日誌
                MyCalendar1.Refresh()
        End Select
    End Sub
    'イベントハンドラ
    Private Sub クライアントForm_カレンダーpaint直前のリスト(ByVal sender As MyButton, ByVal status As en.ボタン_表示状態, ByRef g3dList As Collection) Handles MyCalendar1._MyPaint直前のリスト
        Dim xd As xData.g3D_Data
        Dim i日付 As Integer
        Dim i月 As Integer
        Dim col As Color
        Dim st As String
        Dim str日付 As Date
        Dim d月始 As Date

        Select Case Run.MinorNo
            Case en.タブシート_番号.日常業務_業務日誌, en.タブシート_番号.日常業務_提供_業務日誌, _
                    en.タブシート_番号.日常業務_報告や連絡管理, en.タブシート_番号.日常業務_提供_報告や連絡管理, _
                    en.タブシート_番号.フロント業務_報告連絡, en.タブシート_番号.フロント業務_業務日誌

                col = Color.Black
                st = ""

                ' Collection is 1-based, so this takes the first drawing entry, which is filled
                ' with the mark text below.
                xd = g3dList.Item(1)

                ' i月 holds the number after "MyButton" in the button's name, for example 5 for
                ' "MyButton5", and i日付 holds the number shown on the button.
                i月 = fc.ToInt(Mid(sender.Name, Len("MyButton") + 1), False)
                i日付 = fc.ToInt(sender._My文字列, False)
                ' Buttons 1–7 showing day 8 or later, and buttons above 28 showing day 14 or
                ' earlier, are left unchanged. For example, MyButton3 showing 30 exits here.
                If i月 <= 7 AndAlso i日付 >= 8 Then Exit Sub

                If 28 < i月 AndAlso i日付 <= 14 Then Exit Sub
                d月始 = fc.d日付関係.月初(MyCalendar1._Myデフォルト年月)
                str日付 = DateSerial(Year(d月始), Month(d月始), i日付)

                Select Case Run.MinorNo
                    Case en.タブシート_番号.日常業務_報告や連絡管理, en.タブシート_番号.日常業務_提供_報告や連絡管理, en.タブシート_番号.フロント業務_報告連絡
                        ' A linear scan over the shared list that stops at the first record whose
                        ' date matches. When no record matches, the entry gets an empty string in
                        ' black.
                        For Each m記録 As c記録系_基本 In cデータ_記録系クラス_基本.Share詳細行リスト
                            If m記録.年月日 = str日付 Then
                                st = "○"
                                col = Color.FromArgb(128, 128, 128)
                                Exit For
                            End If
                        Next
                    Case en.タブシート_番号.日常業務_業務日誌, en.タブシート_番号.日常業務_提供_業務日誌, en.タブシート_番号.フロント業務_業務日誌
                        For Each m日誌 As cデータ_日常業務_日誌_基本 In c日常業務_業務日誌.共有_日誌LoadData
                            If m日誌.年月日 = str日付 Then
                                st = "○"
                                col = Color.FromArgb(128, 128, 128)
                                Exit For
                            End If
                        Next

                End Select


                xd.文字列 = st
                xd.文字色 = col
                ' A button in the selected state always gets white text, overriding the grey or
                ' black chosen above.
                If status = en.ボタン_表示状態.選択 Then xd.文字色 = Color.White
                xd.文字表示位置 = en.表示位置.センタリング
                xd.文字表示X座標 = 0
                xd.文字表示Topマージン = 1
                xd.文字フォント = fc.gグラフィック関係.drawフォント作成("ＭＳ ゴシック", 16, False)

                ' After Clear, xd is added first and the previous first item second, so the
                ' collection always ends with exactly two entries.
                Dim tmpData As Object = g3dList.Item(1)
                g3dList.Clear()
                g3dList.Add(xd)
                g3dList.Add(tmpData)

        End Select
    End Sub

End Class

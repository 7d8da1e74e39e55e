''' <summary>
''' Adapts a shared list-display base class to an assessment list form: the constructor takes the
''' form's default instance, registers it with Run and builds the initial rows from the cached 利用者
''' data, while the overriding properties hand the base class the form's controls and return Nothing
''' for filters this form lacks. Display1行分 adds one row per person, placing columns at running x
''' offsets, each showing a two-digit number, a dot-style date and a colour from mBrivariaModule.
''' The three print buttons each load that person's records for one table, newest 作成番号 first, and
''' pass a printer object through アセスメント_印刷. The three header labels share one sort handler that
''' resets the other labels' text.
''' </summary>
Public Class cアセスメント_一覧表示
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' Every control property below reads through this field, so they depend on the constructor
    ''' having assigned it and fail with a null reference once クライアントForm_Nothing has cleared it.
    ''' </summary>
    Private WithEvents クライアントForm As f2アセスメント_一覧表示
    Private RiyosyaList() As cCashRiyosya

    ''' <summary>
    ''' Drops the form reference; after this the control properties can no longer be evaluated.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_担当者combo As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb担当者
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_基準年月combo As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb対象年月
        End Get
    End Property
    ''' <summary>
    ''' This form has no such combo, so Nothing is handed to the base class instead of a control.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_事業所情報combo As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_よみSelect As MySelectYomi
        Get
            Return クライアントForm.MySelectYomi1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_無効Check As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk無効
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_国保連Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_包括Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_居宅ボタン As MyButton
        Get
            Return クライアントForm.MyBtn居宅
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_予防ボタン As MyButton
        Get
            Return クライアントForm.MyBtn予防
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    ''' <summary>
    ''' The care-level filters (this through 未定) have no matching controls on this form, so each
    ''' returns Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_要支援1Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要支援2Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護1Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護2Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護3Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護4Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護5Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_経過介護Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_未定Check As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property


    ''' <summary>
    ''' The form is assigned and registered with Run, with its load flag set, before Make初期データリスト
    ''' runs; the wait cursor covers only the list build.
    ''' </summary>
    Sub New()
        クライアントForm = My.Forms.f2アセスメント_一覧表示
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        クライアントForm.Cursor = Cursors.WaitCursor
        Me.Make初期データリスト(mCashManager.mRiyosya)
        クライアントForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The base initialisation runs first, then the extra handlers; each call attaches them again,
    ''' so calling this twice would fire every handler below twice per click.
    ''' </summary>
    Public Overrides Sub InitContorols()
        MyBase.InitContorols()

        AddHandler クライアントForm.btn簡易アセスメント.Click, AddressOf クライアントForm_簡易印刷_Click
        AddHandler クライアントForm.btnガイドライン.Click, AddressOf クライアントForm_ガイドライン印刷_Click
        AddHandler クライアントForm.btn包括的自立支援.Click, AddressOf クライアントForm_包括的自立支援印刷_Click

        ' All three column-header labels share one sort handler, which tells them apart by the
        ' sender.
        AddHandler クライアントForm.簡易版アセスメント.Click, AddressOf クライアントForm_項目ソート
        AddHandler クライアントForm.ガイドライン.Click, AddressOf クライアントForm_項目ソート
        AddHandler クライアントForm.包括的自立支援.Click, AddressOf クライアントForm_項目ソート
    End Sub
    Public Overrides Sub クライアントForm_項目ソート(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_項目ソート(sender, e)
        ' The handler is attached only to Labels in InitContorols, so the cast succeeds for those
        ' senders.
        Dim s As Label = TryCast(sender, Label)

        Dim lbl() As Label = {クライアントForm.簡易版アセスメント, クライアントForm.ガイドライン _
                              , クライアントForm.包括的自立支援}

        For Each lb As Label In lbl
            ' Labels other than the clicked one get their Text reset to their Name; the clicked
            ' label keeps whatever text the base call left on it.
            If lb.Name <> s.Name Then
                lb.Text = lb.Name
            End If
        Next

    End Sub

    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        MyBase.Display1行分(cd, id)

        ' Rows without cached 利用者 data get only what the base class drew.
        If Not id.利用者キャッシュデータ Is Nothing Then
            cd.内部キー = id.利用者キャッシュデータ.PK_Key

            '更新期限
            Dim ForeColor_簡易アセスメント_最新 As Color = Color.Black
            Dim ForeColor_ガイドライン_最新 As Color = Color.Black
            Dim ForeColor_包括的自立支援_最新 As Color = PropIni.get介護予防_文字色
            ' Columns are placed at running offsets: expiry at 300, 担当者 at 425, then 480, 580, the
            ' bracketed survey at 660 and the last column at 760.
            Dim x As Integer = 300
            ' The expiry text has a marker from the same end date appended, and its colour is also
            ' chosen from that end date.
            c一覧表示_基本クラス.Create表示項目(cd, id.Dis被保険者証有効期限 & "" & mBrivariaModule.m更新期限_ドット設定_被保険者証(id.被保険者証データ.syuryoBi(False)), x, mBrivariaModule.m更新期限カラー設定_被保険者証(id.被保険者証データ.syuryoBi(False)), False, False, 9)

            x += 125
            c一覧表示_基本クラス.Create表示項目(cd, id.Dis担当者名, x, Color.Black, False, False, 9)

            Dim 作成年月日1 As String
            ' Two spaces keep the column width when there is no number, matching the "0#" format,
            ' which turns 3 into "03".
            Dim 作成番号1 As String = "  "
            If mAdo.Null2Int(id.利用者キャッシュデータ.A_簡易アセスメント_最新作成番号) <> 0 Then
                作成番号1 = Format(id.利用者キャッシュデータ.A_簡易アセスメント_最新作成番号, "0#")
            End If
            作成年月日1 = Space(12)
            ' A null date is shown as twelve spaces so the following columns stay aligned.
            If mAdo.isNullDate(id.利用者キャッシュデータ.A_簡易アセスメント_最新作成日) = False Then
                作成年月日1 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.A_簡易アセスメント_最新作成日)
            Else
                作成年月日1 = Space(12)
            End If
            x += 55
            c一覧表示_基本クラス.Create表示項目(cd, 作成番号1 & ":" & 作成年月日1, x, mBrivariaModule.m更新期限カラー設定_アセスand居宅S計画(id.利用者キャッシュデータ.A_簡易アセスメント_最新作成日), False, False, 9)
            Dim 作成年月日2 As String
            Dim 作成番号2 As String = "  "
            If mAdo.Null2Int(id.利用者キャッシュデータ.A_ガイドライン_最新作成番号) <> 0 Then
                作成番号2 = Format(id.利用者キャッシュデータ.A_ガイドライン_最新作成番号, "0#")
            End If
            作成年月日2 = Space(12)
            If mAdo.isNullDate(id.利用者キャッシュデータ.A_ガイドライン_最新作成日) = False Then
                作成年月日2 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.A_ガイドライン_最新作成日)
            Else
                作成年月日2 = Space(12)
            End If
            x += 100
            c一覧表示_基本クラス.Create表示項目(cd, 作成番号2 & ":" & 作成年月日2, x, mBrivariaModule.m更新期限カラー設定_アセスand居宅S計画(id.利用者キャッシュデータ.A_ガイドライン_最新作成日), False, False, 9)

            Dim 認定調査年月日3 As String
            Dim 認定調査番号3 As String = "  "
            ' Same pattern for the guideline's 認定調査 number and date, later wrapped in parentheses.
            If mAdo.Null2Int(id.利用者キャッシュデータ.A_ガイドライン_認定調査作成番号) <> 0 Then
                認定調査番号3 = Format(id.利用者キャッシュデータ.A_ガイドライン_認定調査作成番号, "0#")
            End If
            認定調査年月日3 = Space(12)
            If mAdo.isNullDate(id.利用者キャッシュデータ.A_ガイドライン_認定調査実施日) = False Then
                認定調査年月日3 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.A_ガイドライン_認定調査実施日)
            Else
                認定調査年月日3 = Space(9)
            End If
            x += 80
            ' The colour follows the guideline's latest creation date, like the previous column,
            ' not the survey date shown in it.
            c一覧表示_基本クラス.Create表示項目(cd, "(" & 認定調査番号3 & ":" & 認定調査年月日3 & ")", x, mBrivariaModule.m更新期限カラー設定_アセスand居宅S計画(id.利用者キャッシュデータ.A_ガイドライン_最新作成日), False, False, 9)

            Dim 作成年月日3 As String
            Dim 作成番号3 As String = "  "
            If mAdo.Null2Int(id.利用者キャッシュデータ.A_包括的自立支援プログラム_最新作成番号) <> 0 Then
                作成番号3 = Format(id.利用者キャッシュデータ.A_包括的自立支援プログラム_最新作成番号, "0#")
            End If
            作成年月日3 = Space(12)
            ' This column shows and colours by 最終更新日, not by a creation date as the other two do.
            If mAdo.isNullDate(id.利用者キャッシュデータ.A_包括的自立支援プログラム_最終更新日) = False Then
                作成年月日3 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.A_包括的自立支援プログラム_最終更新日)
            Else
                作成年月日3 = Space(12)
            End If
            x += 100
            ' After drawing, the 包括的自立支援 header label is moved to the same x so it sits over this
            ' column.
            c一覧表示_基本クラス.Create表示項目(cd, 作成番号3 & ":" & 作成年月日3, x, mBrivariaModule.m更新期限カラー設定_アセスand居宅S計画(id.利用者キャッシュデータ.A_包括的自立支援プログラム_最終更新日), False, False, 9)

            クライアントForm.包括的自立支援.Left = x
        End If


    End Sub
    ''' <summary>
    ''' Counts days from LoadDate to today: at least kiknan1 gives grey, otherwise at least kikan2
    ''' gives red, else black; with 180 and 150, 160 days is red and 200 is grey. kiknan1 is checked
    ''' first, so red is reachable only when kiknan1 is larger than kikan2.
    ''' </summary>
    Private Function 計画書作成日_表示色(ByVal LoadDate As Date, ByVal kiknan1 As Integer, ByVal kikan2 As Integer) As Color
        Dim rc As Color = Color.Black
        If DateDiff(DateInterval.Day, LoadDate, fc.d日付関係.当日) >= kiknan1 Then
            rc = Color.FromArgb(170, 170, 170)
        ElseIf DateDiff(DateInterval.Day, LoadDate, fc.d日付関係.当日) >= kikan2 Then
            rc = Color.Red
        End If
        Return rc
    End Function
    ''' <summary>
    ''' Compares year-months: a date in the previous month turns GreenYellow once today's day
    ''' reaches 25 (black before that), any other month than the current one is red, and the current
    ''' month stays black.
    ''' </summary>
    Private Function 支援経過作成日_表示色(ByVal LoadDate As Date) As Color
        Dim rc As Color = Color.Black
        If fc.d日付関係.和暦YM(LoadDate, False) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(fc.d日付関係.当日, -1), False) Then
            If CInt(fc.d日付関係.日付D(fc.d日付関係.当日)) >= 25 Then
                rc = Color.GreenYellow
            End If
        ElseIf fc.d日付関係.和暦YM(LoadDate, False) <> fc.d日付関係.和暦YM(fc.d日付関係.当日, False) Then
            rc = Color.Red
        End If
        Return rc
    End Function
    ''' <summary>
    ''' Loads every 簡易アセスメント record whose FK_利用者 equals the selected key, inserted in quotes into
    ''' the filter text, sorted by 作成番号 descending.
    ''' </summary>
    Private Sub クライアントForm_簡易印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Printer As New c印刷_アセスメント_簡易アセスメント(クライアントForm, mFirstCare_共通情報.Selected利用者Key _
                                    , cデータ_基本.MakeList(Of cデータ_簡易アセスメント)("T_アセスメント_簡易アセスメント", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[作成番号] desc", "") _
                                    , 0, Nothing, 0)
        アセスメント_印刷(Printer)
    End Sub
    ''' <summary>
    ''' Same flow for the guideline main table.
    ''' </summary>
    Private Sub クライアントForm_ガイドライン印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Printer As New c印刷_アセスメント_全社協ガイドライン(クライアントForm, mFirstCare_共通情報.Selected利用者Key _
                                    , cデータ_基本.MakeList(Of cデータ_ガイドライン00_基準)("T_アセスメント_ガイドライン00_メイン", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[作成番号] desc", "") _
                                    , 0, Nothing, 0)
        アセスメント_印刷(Printer)
    End Sub
    ''' <summary>
    ''' Same flow, reading the 在宅医療の検討 table for the 包括的自立支援 printer.
    ''' </summary>
    Private Sub クライアントForm_包括的自立支援印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Printer As New c印刷_アセスメント_包括的自立支援プログラム(クライアントForm, mFirstCare_共通情報.Selected利用者Key _
                                    , cデータ_基本.MakeList(Of cデータ_包括的自立支援プログラム_在宅の検討)("T_アセスメント_包括的自立支援_在宅医療の検討", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[作成番号] desc", "") _
                                    , 0, Nothing, 0)
        アセスメント_印刷(Printer)
    End Sub
    ''' <summary>
    ''' The handler is attached before DoPrint so it is already in place when the dialog raises
    ''' Loaded印刷ダイアログ; each click builds a new printer, so one handler is attached per printer.
    ''' </summary>
    Private Sub アセスメント_印刷(ByVal argPrinter As Abstract印刷_アセスメント)
        AddHandler argPrinter.Loaded印刷ダイアログ, AddressOf EventHandlerLoaded印刷ダイアログ
        argPrinter.DoPrint()
    End Sub
    ''' <summary>
    ''' Acts on the default instance of the dialog form from My.Forms, enabling its creation-date
    ''' combo.
    ''' </summary>
    Private Sub EventHandlerLoaded印刷ダイアログ(ByVal sender As Object, ByVal e As System.EventArgs)
        With My.Forms.AbstractDlg印刷_アセスメント
            .cmb対象帳票作成日.Enabled = True
        End With
    End Sub


    ''' <summary>
    ''' Returns リスト表示なし for every tab and category.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class

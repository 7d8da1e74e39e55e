' Handles the care-record actions started from the per-date day-service user list, the hover
' highlight on that list's grid, and the nested row class behind each grid line. Each s_do method
' asks the nested class's static Find functions for the user's records on _p対象年月日. It then builds
' a new or cloned care-record object and shows its dialog modally over クライアントForm. Afterwards it
' may chain into a billing dialog through 課金記録表示 and refreshes the grid while keeping the selected
' row. The nested c通所系日付別設定DataSet derives its display text from up to three schedules, preferring
' actual, then planned, then weekly.
Option Strict Off
Option Explicit On

Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Hover state for the grid. The name, row and column record the cell under the mouse, and an
    ''' empty name means no cell is highlighted.
    ''' </summary>
    Private mCellフォーカス中_Name As String
    Private mCellフォーカス中_行Index As Integer
    Private mCellフォーカス中_列Index As Integer
    ''' <summary>
    ''' Highlight colours for selected and normal rows in light and dark variants. They are
    ''' reassigned each time a record cell is entered.
    ''' </summary>
    Private mCell_選択行_フォーカス中_明るい背景色 As Color
    Private mCell_選択行_フォーカス中_暗い背景色 As Color
    Private mCell_通常行_フォーカス中_明るい背景色 As Color
    Private mCell_通常行_フォーカス中_暗い背景色 As Color
    ''' <summary>
    ''' The form whose grid raises the mouse events here and which owns every dialog these methods
    ''' open.
    ''' </summary>
    Private クライアントForm As f日常業務_サービス提供_通所日付別設定

    ''' <summary>
    ''' Opens the bath record for the selected user. It clones the first record found for the date,
    ''' or creates a new one when none exists. The dialog result is not checked, so the billing
    ''' chain and the refresh also run after a cancel.
    ''' </summary>
    Private Sub s_do入浴介助記録(ByVal i選択_利用者データ As c通所系日付別設定DataSet)
        Dim dケア記録 As cデータ_ケア記録用_入浴記録
        Dim dlg As Form
        Dim Is新規 As Boolean
        Dim 入浴記録s As List(Of cデータ_入浴記録) = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find入浴記録リスト(i選択_利用者データ.利用者キャッシュ.PK_Key)
        ' Only new records go through the closing (〆) check, so an existing bath record can still
        ' be opened after the day is closed.
        Is新規 = (0 = 入浴記録s.Count)
        If Is新規 Then
            If f_Is〆記録あり(i選択_利用者データ.利用者キャッシュ.PK_Key, _p対象年月日) Then
                MsgBox("「〆」記録が存在するので登録はできません。", MsgBoxStyle.Exclamation)
                Return
            End If
        End If
        dケア記録 = New cデータ_ケア記録用_入浴記録
        If Is新規 Then
            ' Only a new record takes its service type from the row's schedule. A cloned record
            ' keeps whatever Clone brings over.
            dケア記録.サービス種類 = CStr(c請求_基本.Get予防To居宅_サービス種類(i選択_利用者データ.f_Get記録用_サービス種類()))
        Else
            dケア記録.Clone(入浴記録s(0))
        End If
        dlg = dケア記録.CreateDlgケア記録(Is新規, デイ日別設定_画面設定ID())
        ' CType raises InvalidCastException if CreateDlgケア記録 returns a form of another type.
        With CType(dlg, dケア記録_入浴)
            .Is通所日付別画面から呼び出し = True
            .通所日付別画面の対象年月日 = _p対象年月日
            .ShowDialog(クライアントForm)
            ' The category is built as number, dot, name. A number of 3 and a name of X would give
            ' "3.X". It is set before 課金記録表示 so that any billing dialog opened there sees it.
            dケア記録_課金記録.課金画面用ケア記録分類 = CStr(dケア記録.GetString分類番号) + "." + dケア記録.GetString分類
            課金記録表示()
        End With
        ' Refreshing after the dialog lets the row show the edited record without losing the
        ' user's current selection.
        s_refreshView_行選択をキープしたまま()
    End Sub

    ''' <summary>
    ''' Opens the individual function-training record. Unlike the other records, it needs at least
    ''' one entry from the Find call and only ever edits the first one. A Cancel disposes the dialog
    ''' and returns before the exchange, the refresh and the billing chain.
    ''' </summary>
    Private Sub s_do個別機能訓練記録(ByVal i選択_利用者データ As c通所系日付別設定DataSet)
        Dim dlg As dlg機能訓練記録_基本設定
        Dim 機能訓練記録s As List(Of cデータ_機能訓練記録01_基本) = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find機能訓練記録リスト(i選択_利用者データ.利用者キャッシュ.PK_Key)
        If 0 = 機能訓練記録s.Count Then
            MsgBox(i選択_利用者データ.利用者キャッシュ.simei + " さんの機能訓練計画はありません。", MsgBoxStyle.OkOnly)
        Else
            ' A null 記録日時 on the first entry marks it as not yet recorded. Only then does the
            ' closing check run and the service type get filled in.
            If mAdo.isNullDate(機能訓練記録s(0).記録日時) Then
                If f_Is〆記録あり(i選択_利用者データ.利用者キャッシュ.PK_Key, _p対象年月日) Then
                    MsgBox("「〆」記録が存在するので登録はできません。", MsgBoxStyle.Exclamation)
                    Return
                End If
                機能訓練記録s(0).サービス種類 = CStr(i選択_利用者データ.f_Get記録用_サービス種類())
            End If
            dlg = New dlg機能訓練記録_基本設定
            Dim 機能訓練計画書s As List(Of cデータ_提供サービス計画_機能訓練計画01_基本)
            With dlg
                .対象年月日 = _p対象年月日
                .機能訓練記録データ = 機能訓練記録s(0)
                機能訓練計画書s = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find機能訓練計画書リスト(i選択_利用者データ.利用者キャッシュ.PK_Key)
                ' The plan list is queried a second time to take its first item. With no plans,
                ' 機能訓練計画書データ is left unset.
                If 1 <= 機能訓練計画書s.Count Then .機能訓練計画書データ = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find機能訓練計画書リスト(i選択_利用者データ.利用者キャッシュ.PK_Key)(0)
                .実績スケジュール = i選択_利用者データ.実績スケジュール
                ' With no actual schedule, the dialog gets a blank monthly schedule carrying only
                ' the service type and the authorised own-office keys for that type.
                If .実績スケジュール Is Nothing Then
                    .実績スケジュール = New c月間DB_データ
                    With .実績スケジュール
                        .対象_サービス種類 = CStr(i選択_利用者データ.f_Getサービス種類Int())
                        .FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i選択_利用者データ.f_Getサービス種類Int())
                    End With
                End If
                If .ShowDialog(クライアントForm) = DialogResult.Cancel Then
                    .Dispose()
                    Return
                End If
                ' The edited record is swapped into the shared data before the refresh, so the
                ' grid reflects it.
                c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Exchange機能訓練記録データ(.機能訓練記録データ)
                s_refreshView_行選択をキープしたまま()
                ' The billing category is fixed here instead of coming from a care-record object
                ' as in the other methods.
                dケア記録_課金記録.課金画面用ケア記録分類 = CStr(7) + ".機能訓練記録"
                課金記録表示()
                .Dispose()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Opens a meal or fluid intake record for the meal category i食事区分. No closing check is made,
    ''' and the service type is assigned before the new-or-clone branch.
    ''' </summary>
    Private Sub s_do食事摂取記録(ByVal i選択_利用者データ As c通所系日付別設定DataSet, ByVal i食事区分 As String)
        Dim dケア記録 As cデータ_ケア記録用_食事摂取記録
        Dim dlg As Form
        Dim Is新規 As Boolean
        Dim 食事摂取s As List(Of cデータ_食事摂取) = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find食事摂取記録リスト(i選択_利用者データ.利用者キャッシュ.PK_Key, i食事区分)
        ' Any category containing 水分 always opens a new record. For example, a fluid category
        ' stays new even if records exist and gets 区分 "その他水分摂取". A meal category with an existing
        ' record clones the first one.
        Is新規 = (0 < InStr(i食事区分, "水分") OrElse 0 = 食事摂取s.Count)
        dケア記録 = New cデータ_ケア記録用_食事摂取記録
        dケア記録.サービス種類 = CStr(c請求_基本.Get予防To居宅_サービス種類(i選択_利用者データ.f_Get記録用_サービス種類()))
        If Is新規 Then
            dケア記録.食事摂取_区分 = CStr(IIf(0 < InStr(i食事区分, "水分"), "その他水分摂取", i食事区分))
        Else
            dケア記録.Clone(食事摂取s(0))
        End If
        dlg = dケア記録.CreateDlgケア記録(Is新規, デイ日別設定_画面設定ID())
        With CType(dlg, dケア記録_食事水分)
            .Is通所日付別画面から呼び出し = True
            .通所日付別画面の対象年月日 = _p対象年月日
            .ShowDialog(クライアントForm)
            dケア記録_課金記録.課金画面用ケア記録分類 = CStr(dケア記録.GetString分類番号) + "." + dケア記録.GetString分類
            課金記録表示()
        End With
        s_refreshView_行選択をキープしたまま()
    End Sub

    ''' <summary>
    ''' Vital records always open the dialog in new mode. The list fetched first does not change
    ''' which mode is chosen.
    ''' </summary>
    Private Sub s_doバイタル記録(ByVal i選択_利用者データ As c通所系日付別設定DataSet)
        Dim dケア記録 As cデータ_ケア記録用_バイタル記録
        Dim dlg As Form
        Dim Is新規 As Boolean
        Dim バイタルs As List(Of cデータ_バイタル) = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Findバイタル記録リスト(i選択_利用者データ.利用者キャッシュ.PK_Key, Nothing, True)
        Is新規 = True
        dケア記録 = New cデータ_ケア記録用_バイタル記録
        dケア記録.サービス種類 = CStr(c請求_基本.Get予防To居宅_サービス種類(i選択_利用者データ.f_Get記録用_サービス種類()))
        dlg = dケア記録.CreateDlgケア記録(Is新規, デイ日別設定_画面設定ID())
        With CType(dlg, dケア記録_バイタル)
            .Is通所日付別画面から呼び出し = True
            .通所日付別画面の対象年月日 = _p対象年月日
            .ShowDialog(クライアントForm)
            dケア記録_課金記録.課金画面用ケア記録分類 = CStr(dケア記録.GetString分類番号) + "." + dケア記録.GetString分類
            課金記録表示()
        End With
        s_refreshView_行選択をキープしたまま()
    End Sub

    ''' <summary>
    ''' Excretion records, like vitals, always open a new-mode dialog with the service type taken
    ''' from the row's schedule.
    ''' </summary>
    Private Sub s_do排泄記録(ByVal i選択_利用者データ As c通所系日付別設定DataSet)
        Dim dケア記録 As cデータ_ケア記録用_排泄記録
        Dim dlg As Form
        Dim Is新規 As Boolean = True
        dケア記録 = New cデータ_ケア記録用_排泄記録
        dケア記録.サービス種類 = CStr(c請求_基本.Get予防To居宅_サービス種類(i選択_利用者データ.f_Get記録用_サービス種類()))
        dlg = dケア記録.CreateDlgケア記録(Is新規, デイ日別設定_画面設定ID())
        With CType(dlg, dケア記録_排泄)
            .Is通所日付別画面から呼び出し = True
            .通所日付別画面の対象年月日 = _p対象年月日
            .ShowDialog(クライアントForm)
            dケア記録_課金記録.課金画面用ケア記録分類 = CStr(dケア記録.GetString分類番号) + "." + dケア記録.GetString分類
            課金記録表示()
        End With
        s_refreshView_行選択をキープしたまま()
    End Sub

    ''' <summary>
    ''' Highlights a record cell under the mouse by storing its position and colours, then
    ''' invalidating that cell so it repaints.
    ''' </summary>
    Private Sub クライアントForm_DataGridView1_CellMouseEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim s列名 As String
        Dim i列Index As Integer
        Dim i行Index As Integer = e.RowIndex
        i列Index = e.ColumnIndex
        s列名 = クライアントForm.view日付別利用者一覧.Columns(i列Index).Name
        ' Header cells and cells hidden because of absence get no hover highlight.
        If i行Index < 0 OrElse is欠席による非表示セル(i行Index, i列Index) Then
        Else
            ' Matching is by substring of the column name. The trailing underscore in some
            ' patterns means, for example, a column named バイタル記録_体温 matches while a bare バイタル記録
            ' column does not.
            If 0 < InStr(s列名, "出欠席") OrElse 0 < InStr(s列名, "お便り") _
              OrElse 0 < InStr(s列名, "バイタル記録_") _
              OrElse 0 < InStr(s列名, "入浴記録") _
              OrElse 0 < InStr(s列名, "機能訓練記録") _
              OrElse 0 < InStr(s列名, "食事摂取記録_") _
              OrElse 0 < InStr(s列名, "排泄記録") Then
                mCellフォーカス中_Name = s列名
                mCellフォーカス中_行Index = i行Index
                mCellフォーカス中_列Index = i列Index
                mCell_選択行_フォーカス中_明るい背景色 = Color.FromArgb(94, 124, 155)
                mCell_選択行_フォーカス中_暗い背景色 = Color.FromArgb(83, 111, 138)
                mCell_通常行_フォーカス中_明るい背景色 = Color.FromArgb(203, 214, 224)
                mCell_通常行_フォーカス中_暗い背景色 = Color.FromArgb(185, 200, 213)
                クライアントForm.view日付別利用者一覧.InvalidateCell(クライアントForm.view日付別利用者一覧.Rows(e.RowIndex).Cells(e.ColumnIndex))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the highlight and repaints the cell being left, using the event's indices rather than
    ''' the stored ones.
    ''' </summary>
    Private Sub クライアントForm_DataGridView1_CellMouseLeave(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim s列名 As String
        Dim i列Index As Integer
        Dim i行Index As Integer = e.RowIndex
        i列Index = e.ColumnIndex
        s列名 = クライアントForm.view日付別利用者一覧.Columns(i列Index).Name
        ' The name starts as Nothing, and in Visual Basic a Nothing string compares equal to "".
        ' So nothing is repainted until an enter has set a name.
        If "" <> mCellフォーカス中_Name Then
            mCellフォーカス中_Name = ""
            クライアントForm.view日付別利用者一覧.InvalidateCell(クライアントForm.view日付別利用者一覧.Rows(e.RowIndex).Cells(e.ColumnIndex))
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as the query yields any row. A row matches when it has the given user
    ''' and date and its 記録区分 contains the 〆 enum name. Single quotes in the user key are doubled
    ''' before being placed in the filter text. The date goes in through String.Format's default
    ''' Date formatting.
    ''' </summary>
    Public Shared Function f_Is〆記録あり(ByVal iFK_利用者 As String, ByVal i対象年月日 As Date) As Boolean
        For Each dAdo As cAdo In New SelectAll(cデータ_サービス開始終了記録._TBL名, String.Format("[FK_利用者] = '{0}' And [対象年月日] = '{1}' And [記録区分] Like '%{2}%'", Replace(iFK_利用者, "'", "''"), i対象年月日, en.サービス開始終了記録.〆.ToString), "", fc.AdoObj_Seq)
            Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Runs only when a record dialog has set the continue-with-billing flag. It opens one new
    ''' billing record dialog and then clears the flag, so a later call does nothing until the flag
    ''' is set again.
    ''' </summary>
    Private Sub 課金記録表示()
        If dケア記録_課金記録.Is続けて課金を登録 Then
            Dim dケア記録 As New cデータ_ケア記録用_課金記録
            Dim dlg As Form = dケア記録.CreateDlgケア記録(True, デイ日別設定_画面設定ID())
            dlg.ShowDialog(クライアントForm)
            dケア記録_課金記録.Is続けて課金を登録 = False
        End If
    End Sub

#Region "#[2012/06/22-] For 対象年月日_リスト"

    ''' <summary>
    ''' Maps a monthly schedule's service type to the type used for care records. For type 99, the
    ''' non-insurance master found by the schedule's code decides the type. If the master is not
    ''' marked for this screen, the assertion is called and the result stays 99.
    ''' </summary>
    Public Shared Function f_Get記録用_対象サービス種類(ByVal iスケジュール As c月間DB_データ) As Integer
        Dim i記録用_対象サービス種類 As Integer = c請求_基本.Get予防To居宅_サービス種類(iスケジュール.Intサービス種類)

        '/* 保険外の場合、通所日付別で対象となる名称は2つ(予定_利用料区分=保険適用外)あるはず
        '/* たとえば 
        '/*  「食事 軽減 Ⅰ」or「食事 軽減 Ⅱ」　から　141:(介護)食事_軽減 を取る 
        If 99 = i記録用_対象サービス種類 Then
            Dim d保険外マスター As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(iスケジュール.対象_99_保険外コード)
            If d保険外マスター.通所日付別で表示対象とする Then
                i記録用_対象サービス種類 = fc.ToInt(d保険外マスター.保険外単独専用_サービス種類, False)
            Else
                fc._Assert(False, "通所日付別の保険外マスターでない。 - " + d保険外マスター.ToString)
            End If
        End If

        Return i記録用_対象サービス種類
    End Function

    ''' <summary>
    ''' Same mapping for a weekly schedule. Both overloads must be changed together to keep records
    ''' consistent whichever schedule a row comes from.
    ''' </summary>
    Public Shared Function f_Get記録用_対象サービス種類(ByVal iスケジュール As c週間DB_データ) As Integer
        Dim i記録用_対象サービス種類 As Integer = c請求_基本.Get予防To居宅_サービス種類(iスケジュール.Intサービス種類)

        '/* 保険外の場合、通所日付別で対象となる名称は2つ(予定_利用料区分=保険適用外)あるはず
        '/* たとえば 
        '/*  「食事 軽減 Ⅰ」or「食事 軽減 Ⅱ」　から　141:(介護)食事_軽減 を取る 
        If 99 = i記録用_対象サービス種類 Then
            Dim d保険外マスター As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(iスケジュール.対象_99_保険外コード)
            If d保険外マスター.通所日付別で表示対象とする Then
                i記録用_対象サービス種類 = fc.ToInt(d保険外マスター.保険外単独専用_サービス種類, False)
            Else
                fc._Assert(False, "通所日付別の保険外マスターでない。 - " + d保険外マスター.ToString)
            End If
        End If

        Return i記録用_対象サービス種類
    End Function

#End Region

    '///////////////////////////////////////////////////////////////////////////////////////////////////////////
    '//　構造体
    '//=========================================================================================================
    Partial Public Class c通所系日付別設定DataSet
        ''' <summary>
        ''' The attendance and diary tooltips are reset and refilled as a side effect of reading the
        ''' 出欠席 and お便り properties. So those properties must be read before their tooltips are
        ''' shown.
        ''' </summary>
        Public ツールチップ_利用者名 As String
        Public ツールチップ_出欠席 As String
        Public ツールチップ_お便り As String
        Public ツールチップ_入浴記録 As String
        Public ツールチップ_食事摂取記録_水分 As String
        Public ツールチップ_排泄記録_尿__便 As String

        Private 加減算マーク_対象外 As String = "---"
        Private 加減算マーク_該当 As String = "○"
        Private 加減算マーク_非該当 As String = "×"

        Public 利用者キャッシュ As cCashRiyosya

        ''' <summary>
        ''' Any of the three schedules may be Nothing. Service type, times and self-pay name all
        ''' take the actual schedule first, then the planned one, then the weekly one.
        ''' </summary>
        Public 週間スケジュール As c週間DB_データ
        Public 予定スケジュール As c月間DB_データ
        Public 実績スケジュール As c月間DB_データ

        Public 次回の予定_開始日時 As Date
        Public 次回の予定_終了日時 As Date
        Private 付帯サービス_リスト As List(Of cデータ_登録_保険外サービス)

        Public Is予防 As Boolean
        Public 時間単位 As String
        Public 要介護度 As String

#Region "#-# select results"
        ''' <summary>
        ''' Static lists shared by every row of the screen, holding one target date's query results.
        ''' </summary>
        Private Shared Property _p対象年月日_出欠席記録_リスト As List(Of cデータ_サービス開始終了記録)
        Private Shared Property _p対象年月日_バイタル記録_リスト As List(Of cデータ_バイタル)
        Private Shared Property _p対象年月日_入浴記録_リスト As List(Of cデータ_入浴記録)
        Private Shared Property _p対象年月日_機能訓練計画書_リスト As List(Of cデータ_提供サービス計画_機能訓練計画01_基本)
        Private Shared Property _p対象年月日_機能訓練記録_リスト As List(Of cデータ_機能訓練記録01_基本)
        Private Shared Property _p対象年月日_食事摂取記録_リスト As List(Of cデータ_食事摂取)
        Private Shared Property _p対象年月日_排泄記録_リスト As List(Of cデータ_排泄管理)

        Private Shared Property _p対象曜日_週間スケジュール_リスト As List(Of c週間DB_データ)
        Private Shared Property _p対象年月日_予定スケジュール_リスト As List(Of c月間DB_データ)
        Private Shared Property _p対象年月日_実績スケジュール_リスト As List(Of c月間DB_データ)

        Public Shared _pおたより帳データ_リスト As New List(Of cデータ_おたより帳)
#End Region

        ''' <summary>
        ''' Creates every shared list up front so none of them is Nothing before the first load.
        ''' </summary>
        Shared Sub New()
            _p対象年月日_出欠席記録_リスト = New List(Of cデータ_サービス開始終了記録)
            _p対象年月日_バイタル記録_リスト = New List(Of cデータ_バイタル)
            _p対象年月日_入浴記録_リスト = New List(Of cデータ_入浴記録)
            _p対象年月日_機能訓練計画書_リスト = New List(Of cデータ_提供サービス計画_機能訓練計画01_基本)
            _p対象年月日_機能訓練記録_リスト = New List(Of cデータ_機能訓練記録01_基本)
            _p対象年月日_食事摂取記録_リスト = New List(Of cデータ_食事摂取)
            _p対象年月日_排泄記録_リスト = New List(Of cデータ_排泄管理)

            _p対象曜日_週間スケジュール_リスト = New List(Of c週間DB_データ)
            _p対象年月日_予定スケジュール_リスト = New List(Of c月間DB_データ)
            _p対象年月日_実績スケジュール_リスト = New List(Of c月間DB_データ)
        End Sub


        ''' <summary>
        ''' Shadows only applies when the call is made through this class's type. A call through
        ''' Object reaches the base ToString. The FK text is a literal label, not the key's value.
        ''' </summary>
        Public Shadows Function ToString() As String
            Dim buf As String = ""

            buf += Me.利用者名 + "([FK_利用者]) 出：" + Me.出欠席 + " お：" + Me.お便り

            Return buf
        End Function


        ''' <summary>
        ''' Joins kana name, name and an optional (予防) mark with carriage returns, and appends an
        ''' asterisk when the resolved service type is 72 or 74.
        ''' </summary>
        Public ReadOnly Property 利用者名 As String
            Get
                利用者名 = Me.利用者キャッシュ.simeiKana + vbCr _
                 + Me.利用者キャッシュ.simei + vbCr _
                 + CType(IIf(Me.Is予防, "(予防)", ""), String)

                Dim i要介護度 As Integer = 0
                Select Case Me.f_Getサービス種類Int
                    Case 72, 74
                        利用者名 += "*"
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Looks up the non-insurance master using the code from the first schedule present. An
        ''' empty billing name becomes a single space.
        ''' </summary>
        Public Function f_自費サービス名称() As String
            Dim ret名称 As String = ""

            Dim s自費_保険外コード As String = ""

            If Me.実績スケジュール IsNot Nothing Then
                s自費_保険外コード = Me.実績スケジュール.対象_99_保険外コード
            ElseIf Me.予定スケジュール IsNot Nothing Then
                s自費_保険外コード = Me.予定スケジュール.対象_99_保険外コード
            ElseIf Me.週間スケジュール IsNot Nothing Then
                s自費_保険外コード = Me.週間スケジュール.対象_99_保険外コード
            End If
            Dim data As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(s自費_保険外コード)
            ret名称 = IIf("" = data.課金名称, " ", data.課金名称)

            Return ret名称
        End Function

        ''' <summary>
        ''' Shows ○ or × for the weekly schedule. AndAlso binds tighter than OrElse, so each null
        ''' check guards its own type test. For example, with no weekly schedule and an actual
        ''' schedule of type 99, the text is × followed by a carriage return and the self-pay name.
        ''' </summary>
        Public ReadOnly Property 週間() As String
            Get
                週間 = "×"
                If Me.週間スケジュール IsNot Nothing Then 週間 = "○"
                If Me.週間スケジュール IsNot Nothing AndAlso 99 = Me.週間スケジュール.Intサービス種類 _
                  OrElse Me.予定スケジュール IsNot Nothing AndAlso 99 = Me.予定スケジュール.Intサービス種類 _
                  OrElse Me.実績スケジュール IsNot Nothing AndAlso 99 = Me.実績スケジュール.Intサービス種類 Then
                    週間 += vbCr + Me.f_自費サービス名称()
                End If
            End Get
        End Property

        ''' <summary>
        ''' Same rule as 週間, with ○ or × taken from the planned schedule.
        ''' </summary>
        Public ReadOnly Property 予定() As String
            Get
                予定 = "×"
                If Me.予定スケジュール IsNot Nothing Then 予定 = "○"
                If Me.予定スケジュール IsNot Nothing AndAlso 99 = Me.予定スケジュール.Intサービス種類 _
                  OrElse Me.週間スケジュール IsNot Nothing AndAlso 99 = Me.週間スケジュール.Intサービス種類 _
                  OrElse Me.実績スケジュール IsNot Nothing AndAlso 99 = Me.実績スケジュール.Intサービス種類 Then
                    予定 += vbCr + Me.f_自費サービス名称()
                End If
            End Get
        End Property

        ''' <summary>
        ''' Same rule as 週間, with ○ or × taken from the actual schedule.
        ''' </summary>
        Public ReadOnly Property 実績() As String
            Get
                実績 = "×"
                If Me.実績スケジュール IsNot Nothing Then 実績 = "○"
                If Me.実績スケジュール IsNot Nothing AndAlso 99 = Me.実績スケジュール.Intサービス種類 _
                  OrElse Me.予定スケジュール IsNot Nothing AndAlso 99 = Me.予定スケジュール.Intサービス種類 _
                  OrElse Me.週間スケジュール IsNot Nothing AndAlso 99 = Me.週間スケジュール.Intサービス種類 Then
                    実績 += vbCr + Me.f_自費サービス名称()
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns 0 when the row has no schedule at all.
        ''' </summary>
        Public Function f_Getサービス種類Int() As Integer
            Dim ri As Integer = 0
            If Me.実績スケジュール IsNot Nothing Then
                ri = Me.実績スケジュール.Intサービス種類
            ElseIf Me.予定スケジュール IsNot Nothing Then
                ri = Me.予定スケジュール.Intサービス種類
            ElseIf Me.週間スケジュール IsNot Nothing Then
                ri = Me.週間スケジュール.Intサービス種類
            End If
            Return ri
        End Function

        ''' <summary>
        ''' Uses the same priority as f_Getサービス種類Int but passes the chosen schedule through the
        ''' record-type mapping. It returns 0 when no schedule exists.
        ''' </summary>
        Public Function f_Get記録用_サービス種類() As Integer
            Dim ri As Integer = 0
            If Me.実績スケジュール IsNot Nothing Then
                ri = f_Get記録用_対象サービス種類(Me.実績スケジュール)
            ElseIf Me.予定スケジュール IsNot Nothing Then
                ri = f_Get記録用_対象サービス種類(Me.予定スケジュール)
            ElseIf Me.週間スケジュール IsNot Nothing Then
                ri = f_Get記録用_対象サービス種類(Me.週間スケジュール)
            End If
            Return ri
        End Function

        ''' <summary>
        ''' Builds the tooltip by walking the attendance list from its last item to its first, one
        ''' line per record. It then turns the current status into display text: "---" when
        ''' undefined, 提供中 for start, 帰所 for end (plus (変) when a changed start time exists), and
        ''' otherwise the enum name converted to narrow characters.
        ''' </summary>
        Public ReadOnly Property 出欠席() As String
            Get
                Me.ツールチップ_出欠席 = ""
                Dim en_開始終了記録 As en.サービス開始終了記録
                Dim se As List(Of cデータ_サービス開始終了記録) = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(Me.利用者キャッシュ.PK_Key, Nothing)
                For i As Integer = se.Count - 1 To 0 Step -1
                    If "" <> Me.ツールチップ_出欠席 Then Me.ツールチップ_出欠席 += vbCrLf
                    Me.ツールチップ_出欠席 += fc.d日付関係.和暦YMDHM(se(i).記録日時) + " " + se(i)._p記録区分.ToString + " " + se(i).メモ
                Next

                Dim s時間変更_開始時間 As String = ""
                Dim s時間変更_終了時間 As String = ""
                en_開始終了記録 = Me.f_Get記録区分(, s時間変更_開始時間, s時間変更_終了時間)     'Findで、先頭が最新のはずだよね！
                出欠席 = "---"
                Select Case en_開始終了記録
                    Case en.サービス開始終了記録.未定義
                    Case en.サービス開始終了記録.開始
                        出欠席 = "提供中"
                    Case en.サービス開始終了記録.終了
                        出欠席 = "帰所"
                        If "" <> s時間変更_開始時間 Then
                            出欠席 += vbCr + "(変)"
                        End If
                    Case Else
                        出欠席 = StrConv(en_開始終了記録.ToString, VbStrConv.Narrow)
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Returns the kind of the first attendance record, stepping past a leading 〆 when a second
        ''' record exists. For example, [〆, 終了] gives 終了 and [〆] alone gives 〆. Each ByRef output is
        ''' written only when the caller passes a non-Nothing value. The time outputs are filled
        ''' only for 終了.
        ''' </summary>
        Public Function f_Get記録区分(Optional ByRef oメモ As String = Nothing _
         , Optional ByRef o時間変更_開始時間 As String = Nothing _
         , Optional ByRef o時間変更_終了時間 As String = Nothing) As en.サービス開始終了記録
            Dim en_開始終了記録 = en.サービス開始終了記録.未定義

            Dim se As List(Of cデータ_サービス開始終了記録) = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(Me.利用者キャッシュ.PK_Key, Nothing)
            If 0 < se.Count Then
                Dim _p開始終了 As cデータ_サービス開始終了記録 = se(0)
                If _p開始終了._p記録区分 = en.サービス開始終了記録.〆 Then
                    If 1 < se.Count Then _p開始終了 = se(1)
                End If
                en_開始終了記録 = _p開始終了._p記録区分
                If Not oメモ Is Nothing Then oメモ = _p開始終了.メモ

                If _p開始終了._p記録区分 = en.サービス開始終了記録.終了 Then
                    If Not o時間変更_開始時間 Is Nothing Then o時間変更_開始時間 = _p開始終了.時間変更_開始時間
                    If Not o時間変更_終了時間 Is Nothing Then o時間変更_終了時間 = _p開始終了.時間変更_終了時間
                End If
            End If

            Return en_開始終了記録
        End Function

        ''' <summary>
        ''' Shows the 〆 enum name when the first record from the 〆-filtered list is a 〆 record, and
        ''' "---" otherwise.
        ''' </summary>
        Public ReadOnly Property 〆() As String
            Get
                Dim PK_利用者 As String = Me.利用者キャッシュ.PK_Key
                Dim list As List(Of cデータ_サービス開始終了記録) = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(PK_利用者, New en.サービス開始終了記録() {en.サービス開始終了記録.〆})
                If 0 < list.Count Then
                    Dim _p開始終了 As cデータ_サービス開始終了記録 = list(0)
                    If _p開始終了._p記録区分 = en.サービス開始終了記録.〆 Then Return en.サービス開始終了記録.〆.ToString
                End If

                Return "---"
            End Get
        End Property

        ''' <summary>
        ''' Fills the tooltip with the decoded diary content and shows ○, or shows "---" when the
        ''' user has no diary entry.
        ''' </summary>
        Public ReadOnly Property お便り() As String
            Get
                Me.ツールチップ_お便り = ""
                Dim d解説 As cデータ_おたより帳 = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Findおたより帳データ(Me.利用者キャッシュ.PK_Key)
                If Not d解説 Is Nothing Then
                    Me.ツールチップ_お便り = fc.s文字関係.DecodeChar(d解説.内容, True)
                    お便り = "○"
                Else
                    お便り = "---"
                End If
            End Get
        End Property

        ''' <summary>
        ''' Formats start and end times from the first schedule present as start-end. With no
        ''' schedule it returns an empty string.
        ''' </summary>
        Public ReadOnly Property 開始終了時間() As String
            Get
                Dim ret As String = ""

                Dim 時間HM As String = "{0}-{1}"
                If Me.実績スケジュール IsNot Nothing Then
                    ret = String.Format(時間HM, fc.d日付関係.時間HM(Me.実績スケジュール.サービス開始日時, False), fc.d日付関係.時間HM(Me.実績スケジュール.サービス終了日時, False))
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    ret = String.Format(時間HM, fc.d日付関係.時間HM(Me.予定スケジュール.サービス開始日時, False), fc.d日付関係.時間HM(Me.予定スケジュール.サービス終了日時, False))
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    ret = String.Format(時間HM, fc.d日付関係.時間HM(Me.週間スケジュール.サービス開始日時, False), fc.d日付関係.時間HM(Me.週間スケジュール.サービス終了日時, False))
                End If

                Return ret
            End Get
        End Property

        ''' <summary>
        ''' Scans the vital records from the last one back, skipping weights that are empty or whose
        ''' Val is 0. For example, "48" gives "48.0" and "abc" is skipped. It returns an empty
        ''' string when no usable weight exists.
        ''' </summary>
        Public Function f_バイタル記録_体重_Forお便りノート() As String

            Dim バイタルs As List(Of cデータ_バイタル) = f_Findバイタル記録リスト(Me.利用者キャッシュ.PK_Key, Nothing, True)

            Dim for_Upper As New cFor(Of cデータ_バイタル)(バイタルs, cFor(Of cデータ_バイタル).en処理順.最後から)
            For Each dVit As cデータ_バイタル In for_Upper
                If "" = dVit.体重 OrElse 0 = Val(dVit.体重) Then
                Else
                    Return String.Format("{0:#0.0}", Val(dVit.体重))
                End If
            Next

            Return ""

        End Function

    End Class

End Class

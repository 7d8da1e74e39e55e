' Builds the column header strip and the totals strip that sit above and below the per-date user
' list grid, and decides which row data may be shown in it. s_init列ヘッダ resets the shared header
' and footer lists on cView列ヘッダ and cView列フッタ, creates one header per column in a fixed order,
' adds the headers to the header panel and sizes the matching grid columns, then builds a totals
' footer for each header and lays the headers out to follow the grid's visible columns. The layout
' pass reads header i for grid column i, so header creation order must match the grid's column
' order. f_Is表示データ_条件絞込みOK applies the form's filter controls to one row, returning False at the
' first filter the row fails.
Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス
    ''' <summary>
    ''' The shared lists are replaced rather than cleared, so each call starts from empty lists; the
    ''' fixed-column index restarts at 0 and is only raised again by the final layout loop.
    ''' </summary>
    Private Sub s_init列ヘッダ()
        cView列フッタ._pView列フッタ_リスト = New List(Of cView列フッタ)
        cView列ヘッダ._pView列ヘッダ_リスト = New List(Of cView列ヘッダ)
        cView列ヘッダ._p固定列ヘッダ_最終Index = 0

        Dim iLeftWork As Integer = 0
        ' The staff record is only used to pick the 加減算 column width below; Isログイン権限_通所リハ is read
        ' without a Nothing check, so the cache must return a record for the login ID.
        Dim cur職員 As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)

        Dim strヘッダ名 As String = ""

        Dim col4 As cView列ヘッダ
        Dim strBindedField As String

        'リスト
        strヘッダ名 = "利用者名"
        ' Each header takes width, the header panel's height, the header name, an optional bound
        ' field name, alignment, an optional cell display delegate and an initial visibility; the
        ' header name is also the key passed to is表示列_By初期値情報, so changing the text changes which
        ' visibility setting applies.
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
        strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_利用者名, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "週間"
        col4 = New cView列ヘッダ(30, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_週間, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "予定"
        col4 = New cView列ヘッダ(30, クライアントForm.zBase列ヘッダ.Height, _
        strヘッダ名, Nothing, _
        DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_予定, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "実績"
        col4 = New cView列ヘッダ(30, クライアントForm.zBase列ヘッダ.Height, _
        strヘッダ名, Nothing, _
        DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_実績, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "出欠席"
        col4 = New cView列ヘッダ(50, クライアントForm.zBase列ヘッダ.Height, _
        strヘッダ名, Nothing, _
        DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_出欠席, Me.is表示列_By初期値情報(strヘッダ名))

        ' 〆 and お便り pass Nothing for the delegate, so no custom cell display routine is given for
        ' these columns.
        strヘッダ名 = "〆"
        col4 = New cView列ヘッダ(30, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "お便り"
        col4 = New cView列ヘッダ(50, クライアントForm.zBase列ヘッダ.Height, _
        strヘッダ名, Nothing, _
        DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        '開始終了時間
        strヘッダ名 = "開始終了時間"
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_開始終了時間, Me.is表示列_By初期値情報(strヘッダ名))

        'バイタル記録
        'バイタル記録_体温
        strヘッダ名 = "バイタル記録_体温"
        ' Of the four vital columns, only 血圧 is given a display delegate; 体温, 脈拍 and SpO2 pass
        ' Nothing.
        col4 = New cView列ヘッダ(30, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        'バイタル記録_血圧
        strヘッダ名 = "バイタル記録_血圧"
        col4 = New cView列ヘッダ(30, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_バイタル記録_血圧, Me.is表示列_By初期値情報(strヘッダ名))

        'バイタル記録_脈拍
        strヘッダ名 = "バイタル記録_脈拍"
        col4 = New cView列ヘッダ(30, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))


        'バイタル記録_SpO2
        strヘッダ名 = "バイタル記録_SpO2"
        col4 = New cView列ヘッダ(30, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        '入浴記録
        strヘッダ名 = "入浴記録"
        col4 = New cView列ヘッダ(50, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_入浴記録, Me.is表示列_By初期値情報(strヘッダ名))
        '機能訓練記録
        strヘッダ名 = "機能訓練記録"
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_機能訓練記録, Me.is表示列_By初期値情報(strヘッダ名))
        '食事摂取記録_朝食
        strヘッダ名 = "食事摂取記録_朝食"
        ' The five meal columns (朝食, amおやつ, 昼食, pmおやつ, 夕食) all share f_showセル_食事摂取記録_主食など, while
        ' 水分 gets its own routine.
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_食事摂取記録_主食など, Me.is表示列_By初期値情報(strヘッダ名))
        '食事摂取記録_amおやつ
        strヘッダ名 = "食事摂取記録_amおやつ"
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_食事摂取記録_主食など, Me.is表示列_By初期値情報(strヘッダ名))
        '食事摂取記録_昼食
        strヘッダ名 = "食事摂取記録_昼食"
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_食事摂取記録_主食など, Me.is表示列_By初期値情報(strヘッダ名))
        '食事摂取記録_pmおやつ
        strヘッダ名 = "食事摂取記録_pmおやつ"
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_食事摂取記録_主食など, Me.is表示列_By初期値情報(strヘッダ名))
        '食事摂取記録_夕食
        strヘッダ名 = "食事摂取記録_夕食"
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_食事摂取記録_主食など, Me.is表示列_By初期値情報(strヘッダ名))
        '食事摂取記録_水分
        strヘッダ名 = "食事摂取記録_水分"
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, AddressOf Me.f_showセル_食事摂取記録_水分のみ, Me.is表示列_By初期値情報(strヘッダ名))

        '排泄記録_尿__便	
        strヘッダ名 = "排泄記録_尿__便"
        col4 = New cView列ヘッダ(80, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        ' Width shared by all 16 加減算 columns: 80 normally, 100 when the login has 通所リハ permission,
        ' giving 16 × 80 = 1280 or 16 × 100 = 1600 pixels for the group.
        Dim i幅 As Integer = 80 '加算減算の幅
        If cur職員.Isログイン権限_通所リハ Then
            i幅 = 100
        End If

        '加算減算_送迎減算	加算減算_入浴加算	加算減算_機能訓練	加算減算_グループ活動	加算減算_理学療法士	
        '加算減算_リハマネ加算	加算減算_短期集中リハ加算	加算減算_認知症短期集中リハ加算	
        '加算減算_個別リハ加算	加算減算_重度療養管理加算	加算減算_訪問指導加算	加算減算_栄養改善	加算減算_口腔機能	加算減算_運動器機能	加算減算_複数サービス	加算減算_若年性認知症

        strBindedField = ""
        ' Most 加減算 headers pass Nothing as bound field; only 短期集中リハ加算, 認知症短期集中リハ加算 and 重度療養管理加算
        ' pass a field name, and each of those differs from its header name.
        strヘッダ名 = "加減算_送迎減算"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_入浴加算"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_機能訓練"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_グループ活動"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_理学療法士"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_リハマネ加算"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))


        strヘッダ名 = "加減算_短期集中リハ加算"
        ' The bound field name here is shorter than the header name, so the header text cannot be
        ' used as the field name for this column.
        strBindedField = "加減算_短期集中リハ"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, strBindedField, _
              DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_認知症短期集中リハ加算"
        strBindedField = "加減算_認知症集中"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, strBindedField, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, _
              Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_個別リハ加算"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_重度療養管理加算"
        strBindedField = "加減算_重度療養加算"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, strBindedField, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_訪問指導加算"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_栄養改善"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_口腔機能"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_運動器機能"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_複数サービス"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "加減算_若年性認知症"
        col4 = New cView列ヘッダ(i幅, クライアントForm.zBase列ヘッダ.Height, _
              strヘッダ名, Nothing, System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter, Nothing, Me.is表示列_By初期値情報(strヘッダ名))



        ' The ten 付帯サービス columns all use width 100 and the same display delegate, differing only
        ' in their numbered header names.
        strヘッダ名 = "付帯サービス01"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス02"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス03"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス04"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス05"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス06"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス07"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス08"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス09"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))

        strヘッダ名 = "付帯サービス10"
        col4 = New cView列ヘッダ(100, クライアントForm.zBase列ヘッダ.Height, _
         strヘッダ名, Nothing, _
         DataGridViewContentAlignment.MiddleCenter, AddressOf f_showセル_付帯サービス, Me.is表示列_By初期値情報(strヘッダ名))


        ' Indices 0 to 5 are 利用者名, 週間, 予定, 実績, 出欠席 and 〆, the first six headers created above;
        ' only these are brought to the front of the header panel's z-order.
        For i列ヘッダCounter As Integer = 0 To cView列ヘッダ._pView列ヘッダ_リスト.Count - 1
            クライアントForm.zBase列ヘッダ.Controls.Add(cView列ヘッダ._pView列ヘッダ_リスト(i列ヘッダCounter))
            If i列ヘッダCounter < 6 Then
                cView列ヘッダ._pView列ヘッダ_リスト(i列ヘッダCounter).BringToFront()
            End If

            クライアントForm.view日付別利用者一覧.Columns(cView列ヘッダ._pView列ヘッダ_リスト(i列ヘッダCounter).Name).Width = cView列ヘッダ._pView列ヘッダ_リスト(i列ヘッダCounter).Width
        Next


        '##合計##
        Dim bIs合計 As Boolean
        ' One totals footer is built from each header in list order, sized to the totals panel's
        ' height and always created with bIs合計 True.
        For i列ヘッダCounter As Integer = 0 To cView列ヘッダ._pView列ヘッダ_リスト.Count - 1
            bIs合計 = True
            Dim col5 As cView列フッタ = New cView列フッタ(cView列ヘッダ._pView列ヘッダ_リスト(i列ヘッダCounter), クライアントForm.zBase合計.Height, bIs合計, Nothing)
            クライアントForm.zBase合計.Controls.Add(col5)
            If i列ヘッダCounter < 6 Then
                ' The footers for the first six columns are sent to the back, the opposite of what
                ' is done with their headers.
                col5.SendToBack()
            End If
        Next


        ' Layout pass: lines up the headers with the grid by walking grid columns by index, which
        ' assumes the header list holds at least as many entries as the grid has columns, in the
        ' same order.
        iLeftWork = 0
        For i As Integer = 0 To クライアントForm.view日付別利用者一覧.Columns.Count - 1
            Dim col As DataGridViewColumn = クライアントForm.view日付別利用者一覧.Columns(i)

            If col.Visible Then
                ' Left accumulates the widths of visible columns only; for example, with 利用者名 100,
                ' 週間 30 and 予定 30 visible, their lefts are 0, 100 and 130, and the next visible
                ' column starts at 160.
                cView列ヘッダ._pView列ヘッダ_リスト(i).Left = iLeftWork
                cView列ヘッダ._pView列ヘッダ_リスト(i).Width = col.Width
                iLeftWork += col.Width
                cView列ヘッダ._pView列ヘッダ_リスト(i).Refresh()

                ' The loop runs in increasing order, so the index kept is that of the last visible
                ' frozen column; it stays 0 when no visible column is frozen.
                If col.Frozen Then
                    cView列ヘッダ._p固定列ヘッダ_最終Index = i
                End If
            Else
                ' Hidden columns are hidden in the strip and do not advance iLeftWork, so the next
                ' visible header takes their place.
                cView列ヘッダ._pView列ヘッダ_リスト(i).Visible = False
            End If
        Next

    End Sub

    Private Function f_createデータ(ByVal i対象年月日 As Date) As List(Of c通所系日付別設定DataSet)
        Dim list日付別設定 As New List(Of c通所系日付別設定DataSet)

        Dim wk As New c通所系日付別設定DataSet

        Return list日付別設定
    End Function

    ''' <summary>
    ''' Each filter below returns False as soon as the row fails it; True is returned only when
    ''' every filter passes or is switched off.
    ''' </summary>
    Private Function f_Is表示データ_条件絞込みOK(ByVal 表示データ As c通所系日付別設定DataSet) As Boolean

        Dim iよみIndex As Integer = Me.クライアントForm.MySelectYomi1._よみIndex

        ' A reading index of 0 turns the reading filter off; otherwise the index derived from the
        ' user's kana name must equal the selected one.
        If 0 = iよみIndex Then
        Else
            If fc._よみインデックス(表示データ.利用者キャッシュ.simeiKana) <> iよみIndex Then
                Return False
            End If
        End If

        ' Option居宅予防 of 0 or less shows all rows; 1 hides 予防 rows; any other positive value shows
        ' only 予防 rows.
        If 0 < Option居宅予防 Then
            If 1 = Option居宅予防 Then
                If 表示データ.Is予防 Then
                    Return False
                End If
            Else
                If 表示データ.Is予防 Then
                Else
                    Return False
                End If
            End If
        End If

        Dim item開始終了時間 As cComboData = Me.クライアントForm.cmb開始時間.SelectedItem

        ' No selection, or a selection whose internal key is empty, turns the start time filter
        ' off; otherwise the key must equal the value taken from 開始終了時間 with "-" as the delimiter
        ' argument.
        If item開始終了時間 Is Nothing Then
        Else
            Dim str開始時刻 As String = fc.s文字関係.Mid_指定文字直前まで(表示データ.開始終了時間, "-")
            If "" = item開始終了時間.内部キー _
                OrElse item開始終了時間.内部キー = str開始時刻 Then
            Else
                Return False
            End If
        End If

        Dim item出欠席 As cComboData = Me.クライアントForm.cmb出欠席.SelectedItem
        ' Same scheme as the start time filter, with the value taken from 出欠席 using vbCr as the
        ' delimiter argument.
        If item出欠席 Is Nothing Then
        Else
            Dim str出欠席 As String = fc.s文字関係.Mid_指定文字直前まで(表示データ.出欠席, vbCr)
            If "" = item出欠席.内部キー _
               OrElse item出欠席.内部キー = str出欠席 Then
            Else
                Return False
            End If
        End If

        ' A service button counts as on only when it is both enabled and selected, so a disabled
        ' button never narrows the list.
        Dim Is通常サービスON As Boolean = Me.クライアントForm.btn通所介護15.Enabled AndAlso Me.クライアントForm.btn通所介護15._MyIs選択状態
        Dim Is認知症デイON As Boolean = Me.クライアントForm.btn認知通所72.Enabled AndAlso Me.クライアントForm.btn認知通所72._MyIs選択状態
        Dim Is通所リハON As Boolean = Me.クライアントForm.btn通所リハ16.Enabled AndAlso Me.クライアントForm.btn通所リハ16._MyIs選択状態
        Dim is保険外ON As Boolean = Me.クライアントForm.btn保険外.Enabled AndAlso Me.クライアントForm.btn保険外._MyIs選択状態

        'サービス種類を取得
        Dim int実績サービス種類 As Integer = 0
        If 表示データ.実績スケジュール IsNot Nothing Then
            int実績サービス種類 = 表示データ.実績スケジュール.Intサービス種類
        ElseIf 表示データ.予定スケジュール IsNot Nothing Then
            int実績サービス種類 = 表示データ.予定スケジュール.Intサービス種類
        ElseIf 表示データ.週間スケジュール IsNot Nothing Then
            int実績サービス種類 = 表示データ.週間スケジュール.Intサービス種類
        End If

        'すべてONの場合はすべて可
        If Is通常サービスON AndAlso Is認知症デイON AndAlso Is通所リハON AndAlso is保険外ON Then
        ElseIf Is通常サービスON Then
            If 15 = int実績サービス種類 OrElse 65 = int実績サービス種類 Then
            Else
                Return False
            End If
        ElseIf Is認知症デイON Then
            If 72 = int実績サービス種類 OrElse 74 = int実績サービス種類 Then
            Else
                Return False
            End If
        ElseIf Is通所リハON Then
            If 16 = int実績サービス種類 OrElse 66 = int実績サービス種類 Then
            Else
                Return False
            End If
        ElseIf is保険外ON Then
            If 99 = int実績サービス種類 Then
            Else
                Return False
            End If
        End If

        Return True
    End Function
End Class

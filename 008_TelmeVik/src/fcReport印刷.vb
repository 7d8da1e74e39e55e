' Builds report settings for FcReports. One function returns a header/footer layout chosen by
' pattern. The other returns print settings copied from the cached initial-value record, together
' with the pending copy count and the trial-mode flag.
Imports TelmeVik.fcReport印刷


Friend Module fcReport印刷
    Public Enum fc_レイアウトパターン
        なし = 0
        ノーマル_作成者なし = 1
    End Enum


    Public Function fcレポートレイアウト作成(ByVal 帳票名 As String, ByVal レイアウトパターン As fcReport印刷.fc_レイアウトパターン) As FcReports.レポート_base.レポート_Baseレイアウト
        Dim ret As New FcReports.レポート_base.レポート_Baseレイアウト
        With ret
            ' An unlisted pattern returns the layout exactly as newly constructed.
            Select Case レイアウトパターン
                Case fcReport印刷.fc_レイアウトパターン.なし
                    .ヘッダーレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_ヘッダーレイアウト.なし
                    .フッターレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_フッターレイアウト.なし

                Case fcReport印刷.fc_レイアウトパターン.ノーマル_作成者なし
                    .ヘッダーレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_ヘッダーレイアウト.通常
                    .フッターレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_フッターレイアウト.通常
                    ' The report title goes in the header centre, and the company's office name in
                    ' the footer left.
                    .Txtヘッダ中央.Text = 帳票名

                    .Txtフッタ左.Text = mCashManager.Get自社情報.事業所名称
                    ' The header right shows the current date, formatted by the fc.d日付関係 helpers,
                    ' followed by the weekday.
                    .Txtヘッダ右下.Text = "印刷日：" & fc.d日付関係.和暦YMD(Now, False) & " " & fc.d日付関係.曜日_カッコつき1文字(Now)
                    .Lineヘッダ.Visible = True
                    .Lineフッタ.Visible = True
                Case Else

            End Select
        End With
        Return ret
    End Function
    Public Function Get印刷設定(Optional ByVal 印字位置 As Boolean = True, Optional ByVal 部数 As Boolean = True) As FcReports.c印刷関連_定義
        Dim ret As New FcReports.c印刷関連_定義
        If 印字位置 Then
            With ret
                ' When 印字位置 is True, all eight stored position offsets (A3 and A4, portrait and
                ' landscape, left and top) are copied through Null2Int.
                .印刷_A3たて_左位置 = mAdo.Null2Int(mCashManager.m初期値情報.印刷_A3たて_左位置)
                .印刷_A3たて_上位置 = mAdo.Null2Int(mCashManager.m初期値情報.印刷_A3たて_上位置)
                .印刷_A3よこ_左位置 = mAdo.Null2Int(mCashManager.m初期値情報.印刷_A3よこ_左位置)
                .印刷_A3よこ_上位置 = mAdo.Null2Int(mCashManager.m初期値情報.印刷_A3よこ_上位置)
                .印刷_A4たて_左位置 = mAdo.Null2Int(mCashManager.m初期値情報.印刷_A4たて_左位置)
                .印刷_A4たて_上位置 = mAdo.Null2Int(mCashManager.m初期値情報.印刷_A4たて_上位置)
                .印刷_A4よこ_左位置 = mAdo.Null2Int(mCashManager.m初期値情報.印刷_A4よこ_左位置)
                .印刷_A4よこ_上位置 = mAdo.Null2Int(mCashManager.m初期値情報.印刷_A4よこ_上位置)
            End With
        End If
        If 部数 Then
            ' The pending copy count is consumed: it is read, then reset to 0, so a later call
            ' without a new count gets 0.
            ret.印刷_部数 = mAdo.Null2Int(PropRes.DlgPrintBusu)
            PropRes.DlgPrintBusu = 0
        End If

        ' The trial-mode flag is set whatever the optional arguments are.
        ret.印刷_Is体験版 = fc.Is体験版モード
        Return ret
    End Function

End Module

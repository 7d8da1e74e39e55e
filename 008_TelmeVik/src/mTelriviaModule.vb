' Shared state and helpers for user records: module-level selection keys, a write of one date and
' one count to a user's personal row, and a recomputation of the instruction-link flag that
' updates both the cached user object and the database through the caller's cAdo.
Imports TelmeVik.mCashManager
Imports TelmeVik.FutureObj

Module mTelriviaModule

  Public m提供計画書_指示書SelectedKey As String = ""
  Public m提供計画書_計画書SelectedKey As String = ""
  Public m提供計画書_記録書ⅠSelectedKey As String = ""
  Public m提供計画書_記録書ⅡSelectedKey As String = ""
  Public m提供計画書_報告書SelectedKey As String = ""
  Public m提供計画書_情報提供書SelectedKey As String = ""
  Public m提供計画書_削除用SelectedKey As String = ""

  Public Sub 利用者個人_訪問看護帳票作成日_update(ByVal iCntField As String, ByVal iCnt As Integer, ByVal iDateField As String, ByVal iDate As Date, _
                                            ByVal i引継ぎadoobj As cAdo, Optional ByVal iUserKey As String = "")
    Dim adoobj As cAdo

    Dim w利用者Key As String = mFirstCare_共通情報.Selected利用者Key
    ' An empty iUserKey falls back to the currently selected user.
    If "" <> iUserKey Then
      w利用者Key = iUserKey
    End If
    For Each adoobj In New SelectUpdate("M_利用者_個人", _
                     String.Format("[PK_利用者] = '{0}'", w利用者Key), i引継ぎadoobj)
      PropLog.Debugログ出力(adoobj.PreviousSqlText)
      adoobj.SetDate(iDateField, iDate)
      adoobj.SetInt(iCntField, iCnt)

      adoobj.Update()
      ' Only the first matching row is changed; with no match nothing is written.
      Exit For
    Next
  End Sub

  Public Sub s_Update指示書状況(ByVal iFK_利用者 As String, ByVal iadoobj As cAdo)
    Dim 紐付け可能 As Boolean
    Dim o As cCashRiyosya

    If iadoobj Is Nothing Then Exit Sub

    紐付け可能 = False

    For Each adoobj As cAdo In _
      New SelectAll("T_サービス計画_提供_訪問看護指示書", String.Format("[FK_利用者] = '{0}'", iFK_利用者), "", iadoobj)
      ' A record is skipped only when an instruction-period date is null and a drip-period date is
      ' set; e.g. a null 指示書期間_開始 with a set 点滴期間_開始 is skipped, while both instruction dates set
      ' makes the user linkable.
      If mAdo.isNullDate(adoobj.GetDate("指示書期間_開始")) _
      OrElse mAdo.isNullDate(adoobj.GetDate("指示書期間_終了")) Then
        If Not mAdo.isNullDate(adoobj.GetDate("点滴期間_開始")) _
        OrElse Not mAdo.isNullDate(adoobj.GetDate("点滴期間_終了")) Then
          Continue For
        End If
      End If

      紐付け可能 = True
      Exit For

    Next

    o = Get利用者情報(iFK_利用者)
    o.提供サービス計画_訪問看護_指示書紐付け可能 = 紐付け可能
    iadoobj.GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", iFK_利用者))
    ' The cached flag is already changed even when no personal row exists.
    If iadoobj.EOF Then Exit Sub

    iadoobj.SetBoolean("提供サービス計画_訪問看護_指示書紐付け可能", o.提供サービス計画_訪問看護_指示書紐付け可能)
    iadoobj.Update()
  End Sub

  Public Function m更新期限カラー設定_提供S計画_訪問看護(ByVal d As Date) As System.Drawing.Color
    Dim ret As System.Drawing.Color = Get更新期限カラー("グレー")

    ret = Get更新期限カラー("青")

    Return ret
  End Function

End Module

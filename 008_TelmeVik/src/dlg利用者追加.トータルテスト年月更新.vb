' Shifts the year-month and date fields of the test data tables ticked in the group box by the
' month count typed into txt複写月数. It also pushes the end date of lapsed insurance cards forward.
' Each cトータルテスト年月更新 entry in mトータルテスト年月更新データ names a table, its key column and its date columns,
' and carries its own tick flag, row counter and list of year-months seen. updateトータルテスト用データの年月
' walks these entries in order, advancing dlg進行状況 when that dialog is present.
#Region "Imports"
Imports System.Text
Imports System.ServiceProcess
#End Region

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    Friend WithEvents grpトータルテスト年月更新 As System.Windows.Forms.GroupBox
    Friend WithEvents txt複写月数 As System.Windows.Forms.TextBox
    Friend WithEvents btn更新テーブル_全チェック As System.Windows.Forms.Button
    Private dlg進行状況 As d請求計算_進行状況

#Region "トータル年月の一括更新"
    Private mFK_利用者_新規追加後 As String
    ''' <summary>
    ''' One entry per table; 更新年月Int_リスト is not created by the constructor, so it must be assigned
    ''' before the update runs.
    ''' </summary>
    Private Class cトータルテスト年月更新
        Public 画面表示_名称 As String
        Public テーブル名 As String
        Public 年月日_DB名List() As String
        Public 年月Int_DB名List() As String
        Public メインキー_DB名 As String

        Public Is更新チェックあり As Boolean
        Public 更新レコード件数 As Integer
        Public 更新年月Int_リスト As List(Of Integer)

        Public Sub New(ByVal i画面表示_名称 As String, ByVal iテーブル名 As String, ByVal i年月日_DB名List() As String _
            , ByVal i年月Int_DB名List() As String, ByVal iメインキー_DB名 As String)
            画面表示_名称 = i画面表示_名称
            テーブル名 = iテーブル名
            年月日_DB名List = i年月日_DB名List
            年月Int_DB名List = i年月Int_DB名List
            メインキー_DB名 = iメインキー_DB名
        End Sub
    End Class
    Private mトータルテスト年月更新データ() As cトータルテスト年月更新

    Private Sub btn更新テーブル_全チェック_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn更新テーブル_全チェック.Click
        ' Label containing "あり" means the next click ticks every box, then the label flips so the
        ' following click clears them.
        Dim bCheck As Boolean = 0 < InStr(btn更新テーブル_全チェック.Text, "あり")
        If bCheck Then
            btn更新テーブル_全チェック.Text = "全チェックなし"
        Else
            btn更新テーブル_全チェック.Text = "全チェックあり"
        End If
        For Each iCtrl As Control In grpトータルテスト年月更新.Controls
            If TypeOf iCtrl Is CheckBox Then CType(iCtrl, CheckBox).Checked = bCheck
        Next
    End Sub

#Region "Update処理"
    Private Function updateトータルテスト用データの年月(ByVal adoObj As cAdo) As Boolean
        ' Month offset applied to every shifted value in all ticked tables.
        Dim i As Integer = fc.ToInt(txt複写月数.Text, True)
        For Each fInf As cトータルテスト年月更新 In mトータルテスト年月更新データ
            fInf.更新レコード件数 = 0
            If fInf.Is更新チェックあり Then
                If dlg進行状況 IsNot Nothing Then
                    With dlg進行状況.pbar進行状況
                        ' Min keeps the bar from passing Maximum if more tables are ticked than
                        ' steps were planned.
                        .Value = Math.Min(.Maximum, .Value + 1)
                        .Refresh()
                    End With
                    dlg進行状況.lblMsg.Text = "(" & dlg進行状況.pbar進行状況.Value & "/" & dlg進行状況.pbar進行状況.Maximum & ") " & fInf.画面表示_名称 & "を更新しています..."
                    dlg進行状況.lblMsg.Refresh()
                End If
                For Each iAdo As cAdo In New SelectUpdate(fInf.テーブル名, "", adoObj)
                    If "" <> fInf.メインキー_DB名 Then
                        Dim iKey As String = iAdo.GetString(fInf.メインキー_DB名)
                        ' Characters 10–15 of the key hold a YYYYMM value; keys below 200004 skip
                        ' the whole row, so that row is neither updated nor counted.
                        Dim iYM As Integer = fc.ToInt(Mid(iKey, 10, 6), False)
                        If 200004 > iYM Then Continue For
                        iYM = fc.d日付関係.西暦YM_Int翌月または前月(iYM, i)
                        ' Rebuilt as first 9 characters, shifted YYYYMM, "_" and only the last
                        ' character: "ABCDEFGHI202403_5" becomes "ABCDEFGHI" & newYM & "_5".
                        iAdo.SetString(fInf.メインキー_DB名, Mid(iKey, 1, 9) & iYM & "_" & Mid(iKey, Len(iKey)))
                    End If
                    If fInf.年月Int_DB名List IsNot Nothing Then
                        For Each iDBフィールド名 As String In fInf.年月Int_DB名List
                            Dim iNewYM As Integer = iAdo.GetInt(iDBフィールド名)

                            ' Zero or negative year-months are left as they are but still recorded
                            ' in the list below.
                            If 0 < iNewYM Then
                                iNewYM = fc.d日付関係.西暦YM_Int翌月または前月(iNewYM, i)
                                iAdo.SetInt(iDBフィールド名, iNewYM)
                            End If

                            Dim b As Boolean = False
                            ' Linear search keeps 更新年月Int_リスト free of duplicates.
                            For Each iYM As Integer In fInf.更新年月Int_リスト
                                If iNewYM = iYM Then
                                    b = True
                                    Exit For
                                End If
                            Next
                            If Not (b) Then fInf.更新年月Int_リスト.Add(iNewYM)
                        Next
                    End If

                    If fInf.年月日_DB名List IsNot Nothing Then
                        For Each iDBフィールド名 As String In fInf.年月日_DB名List
                            Dim sBunrui As String = ""
                            Dim iCashFlag As Integer
                            Dim iCash As String = iAdo.GetString(iDBフィールド名)
                            ' A value such as "区分：2024-03-01" keeps its prefix, full-width colon
                            ' included, and only the part after it is shifted.
                            iCashFlag = InStr(iCash, "：")
                            If 0 < iCashFlag Then
                                sBunrui = Mid(iCash, 1, iCashFlag)
                                iCash = Mid(iCash, iCashFlag + 1)
                            End If
                            ' "0001-01-01" and 2099-12-31 are left untouched; non-date text is
                            ' skipped too.
                            If iCash = "0001-01-01" OrElse (IsDate(iCash) AndAlso CDate(iCash) = #12/31/2099#) Then
                            ElseIf IsDate(iCash) Then
                                ' The time of day is taken before shifting and appended again so
                                ' only the date moves.
                                Dim iTime As String = fc.d日付関係.時間HMS(CDate(iCash), False)
                                iCash = fc.d日付関係.西暦YMD(fc.d日付関係.翌月または前月(CDate(iCash), i))
                                iCash = iCash + " " + iTime
                                If "" = sBunrui Then
                                    iAdo.SetDate(iDBフィールド名, CDate(iCash))
                                Else
                                    iAdo.SetString(iDBフィールド名, sBunrui & iCash)
                                End If
                            End If
                        Next
                    End If
                    iAdo.Update()
                    fInf.更新レコード件数 += 1
                Next
            End If
        Next
        ' Returns True on every path; failures surface as exceptions.
        Return True
    End Function

    Private Sub update年月日(ByVal adoObj As cAdo, ByVal iDBフィールド名List() As String, ByVal i月数 As Integer)
        For Each iDBフィールド名 As String In iDBフィールド名List
            Dim iDate As Date = adoObj.GetDate(iDBフィールド名)
            ' Null dates are written back unchanged.
            If isNullDate(iDate) Then
            Else
                iDate = fc.d日付関係.翌月または前月(iDate, i月数)
            End If
            adoObj.SetDate(iDBフィールド名, iDate)
        Next
    End Sub
#End Region
#End Region

    Private Sub 被保険者証の期限延長_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim sqlKeys As New cSqlString
        Dim iCount As Integer = 0
        mFK_利用者_新規追加後 = ""
        ' Only valid users whose card, looked up as of 2099-12-31, ends in a month before the
        ' current one are collected.
        For Each iRiyosya As cCashRiyosya In mCashManager.mRiyosya
            If iRiyosya Is Nothing OrElse Not iRiyosya.IsYuko Then Continue For
            Dim iHokensyo As cCashHokensyo = iRiyosya.GetHokensyoInf(#12/31/2099#, False, "")
            If "" <> iHokensyo.HihoNo Then
                If fc.d日付関係.西暦YM_Int(iHokensyo.syuryoBi(False)) < fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()) Then
                    sqlKeys.Add(iHokensyo.更新キー, "'", ",", "")
                End If
            End If
        Next
        If Not sqlKeys.IsEmpty Then
            ' Month start, plus six months, then that month's end; for a current date in May 2024
            ' the new end is 2024-11-30.
            Dim iEndDate As Date = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日()), 6))
            For Each iAdo As cAdo In New SelectUpdate("M_利用者情報_被保険者証", sqlKeys.Text("更新キー", False, False), fc.AdoObj_Upd)
                ' The last user key doubles as the flag that at least one row changed, which gates
                ' the follow-up processing and message.
                mFK_利用者_新規追加後 = iAdo.GetString("FK_利用者")
                iAdo.SetDate("認定の有効期間_終了", iEndDate)
                iAdo.SetDate("表示_有効期間_終了", iEndDate)
                iAdo.Update()
                iCount += 1
            Next
        End If
        If "" <> mFK_利用者_新規追加後 Then
            s_doデータ登録後の処理(fc.AdoObj_Upd)
            MsgBox("" & iCount & " 名分を更新しました。")
        End If
    End Sub
End Class

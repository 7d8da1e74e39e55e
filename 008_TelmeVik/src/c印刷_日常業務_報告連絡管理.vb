' Prints the daily report-and-contact list for one target date. Create印刷Dialog builds the dialog
' that the base class reads through Dlg印刷ダイアログ_日常業務, and InvokeLoad時Controlセット fills its dates and
' author. Both print paths copy the dialog's creation date, author and target date, plus the
' constructor's record list, into a new c記録系データ_日常業務_報告連絡. DoPrint印刷後 shows a portrait preview
' that holds one rpt連絡報告一覧 only when some record falls on the target date.
Imports System.DateTime

Imports FcReports
Imports FcReports.AR_en
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports FcTmgProvider.C標準機能メニュー
Imports FcTmgProvider.Rep印刷_日常業務
Imports FcTmgProvider.RepConst専用印刷
Imports FcTmgProvider.RepConst
Imports FcTmgProvider.tHxx時刻入力専用

Imports fc.fc.c帳票Segment
Imports fc.d日付関係
Imports TelmeVik.fcReport印刷
Imports TelmeVik.fcRepOption
Imports TelmeVik.Run
Imports TelmeVik.Rep印日_報告連絡

Public Class c印刷_日常業務_報告連絡管理
    Inherits Abstract印刷_日常業務
    ''' <summary>
    ''' Record list from the constructor, assigned as-is to 詳細行リスト of every report data object built
    ''' here.
    ''' </summary>
    Private mTargetListOf記録系_基本 As List(Of c記録系_基本)
    Private m印刷ダイアログ As Dlg印刷_日常業務_報告連絡管理
    Protected ReadOnly Property TargetListOf記録系_基本() As List(Of c記録系_基本)
        Get
            Return mTargetListOf記録系_基本
        End Get
    End Property

    Public Sub New(
        ByVal ParentFom As System.Windows.Forms.Form,
        ByVal argTargetListOf記録系_基本 As List(Of c記録系_基本))
        MyBase.New(ParentFom)
        mTargetListOf記録系_基本 = argTargetListOf記録系_基本
    End Sub
    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_日常業務_報告連絡管理
    End Sub
    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_日常業務() As AbstractDlg印刷_日常業務
        Get
            Return m印刷ダイアログ
        End Get
    End Property
    Protected Overrides Sub doPrint各計画書毎の印刷(
        ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))

        Dim mData As New c記録系データ_日常業務_報告連絡
        With m印刷ダイアログ
            mData.作成年月日 = .date枠外作成年月日._My日付
            mData.計画作成者 = .combo作成者.Text
            mData.対象年月日 = .Date対象日._My日付
        End With
        mData.詳細行リスト = mTargetListOf記録系_基本
        ' Prints the base class's m印刷処理.PrintDataListOfList, not arg印刷データ, with the selected
        ' office name.
        mData.Print報告連絡(GetSelected事業所名称, m印刷処理.PrintDataListOfList)
    End Sub

    Protected Overrides Sub DoPrint印刷後()

        Dim mData As New c記録系データ_日常業務_報告連絡
        With m印刷ダイアログ
            mData.作成年月日 = .date枠外作成年月日._My日付
            mData.計画作成者 = .combo作成者.Text
            mData.対象年月日 = .Date対象日._My日付
        End With
        mData.詳細行リスト = mTargetListOf記録系_基本

        Dim rv As New c印刷プレビューActiveReports(印刷_方向.たて, 印刷ドキュメント名, Get印刷設定(True, True), False)
        Dim aR報告 As rpt連絡報告一覧
        Dim aR報告List As List(Of ActiveReport)
        aR報告List = New List(Of ActiveReport)


        ' With no record on the target date the list stays empty and the preview opens without a
        ' report.
        If Is印刷対象データ有(mData) Then

            aR報告 = New rpt連絡報告一覧(GetSelected事業所名称, mData)
            aR報告List.Add(aR報告)
        End If

        rv.Show(aR報告List)

    End Sub

    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "報告連絡一覧"
        End Get
    End Property
    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()
        With m印刷ダイアログ
            ' Both dates default to now, and the author combo selects the logged-in user's key
            ' once filled.
            .Date対象日._My日付 = Now

            .combo作成者._InitCombo検索(Nothing)
            .combo作成者._Selected職員Key = PropRes.LoginUserId
            .date枠外作成年月日._My日付 = Now
        End With
    End Sub
    ''' <summary>
    ''' True on the first record whose 西暦YMD date equals the target's, so time of day is ignored;
    ''' False for an empty list.
    ''' </summary>
    Private Function Is印刷対象データ有(mData As c記録系データ_日常業務_報告連絡) As Boolean
        With mData
            For Each aC記録系_基本 As c記録系_基本 In .詳細行リスト
                If fc.d日付関係.西暦YMD(.対象年月日) = fc.d日付関係.西暦YMD(aC記録系_基本.年月日) Then
                    Return True
                End If
            Next
        End With
        Return False
    End Function


End Class

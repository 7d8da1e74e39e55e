''' <summary>
''' Holds one row of T_サービス計画_介護支援経過 as a data class on cデータ_基本 and also implements Iデータ_ケア記録, so
''' that progress notes appear in the care-record list. The constructor registers the persisted
''' field names with ModifyList. The interface members derive the date text, the body text and the
''' category from those fields. Unlike the other adapters, the category text is the stored 分類 value
''' rather than a fixed label. The row display adds a photo whenever 写真バイナリキー is set.
''' </summary>
Public Class cデータ_ケア記録用_経過記録
	Inherits cデータ_基本
	Implements Iデータ_ケア記録
	''' <summary>
	''' These public fields correspond to the names registered in the constructor. 姓名 and the
	''' 写真バイナリデータ property are not registered.
	''' </summary>
	Public 設定画面ID As String
	Public サービス名称 As String
	Public Seq番号 As Integer
	Public 姓名 As String
	Public FK_利用者 As String
	Public 年月日 As Date
	Public 時刻 As Date
	Public 強調印字オプション As String
	Public 印刷オプション As String
    Public 場所 As String
    Public 分類 As String
    Public 報告者 As String
    Public 支援経過内容 As String
	Public 写真あり As String
	Public 写真バイナリキー As String
	Public 情報公開 As String
    Public Property 写真バイナリデータ() As String
    Public サービス種類 As String
    ReadOnly Property 表示用Decoded支援経過内容() As String
        Get
            Return fc.s文字関係.DecodeChar(支援経過内容, True)
        End Get
    End Property
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        ' The tblName argument is ignored; the base class always receives T_サービス計画_介護支援経過.
        MyBase.New(itemList, "T_サービス計画_介護支援経過")
        ' Each string passed to ModifyList matches a field declared above.
        MyBase.ModifyList("設定画面ID")
        MyBase.ModifyList("サービス名称")
        MyBase.ModifyList("サービス種類")
        MyBase.ModifyList("Seq番号")
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("年月日")
        MyBase.ModifyList("時刻")
        MyBase.ModifyList("強調印字オプション")
        MyBase.ModifyList("印刷オプション")
        MyBase.ModifyList("場所")
        MyBase.ModifyList("分類")
        MyBase.ModifyList("報告者")
        MyBase.ModifyList("支援経過内容")
        MyBase.ModifyList("写真あり")
		MyBase.ModifyList("写真バイナリキー")
		MyBase.ModifyList("情報公開")
    End Sub
    Public Sub New()
        ' The parameterless form passes Nothing as the item list.
        Me.New(Nothing, "T_サービス計画_介護支援経過")
    End Sub
    Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            Return mCashManager.Get職員情報(報告者).氏名
        End Get
    End Property
    ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            Return 報告者
        End Get
    End Property


    ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            ' A time that formats as 00:00 is dropped, so a midnight entry shows only the date and
            ' the weekday.
            Return (fc.d日付関係.和暦YMD(年月日, False) & fc.d日付関係.曜日_カッコつき1文字(年月日) & CStr(IIf("00:00" = fc.d日付関係.時間HM(時刻, False), "", fc.d日付関係.時間HM(時刻, False))))
        End Get
    End Property
    ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            ' A non-empty place is put first, followed by a blank line. Both parts use width
            ' argument 26. Because IIf evaluates both branches, the place text is formatted even
            ' when it is empty.
            Return (IIf("" <> 場所, m印刷処理.SenteceToString("【場所】" & fc.s文字関係.DecodeChar(場所, True), 26) & vbCrLf & vbCrLf, "").ToString & m印刷処理.SenteceToString(表示用Decoded支援経過内容, 26))
        End Get
    End Property

    ReadOnly Property Get課金記録用_経過記録_記録分類名() As String
        Get
            ' Gives 1.経過記録, since GetString分類番号 is always 1.
            Dim s As String = Me.GetString分類番号 & ".経過記録"
            Return s
        End Get
    End Property

    ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            Return fc.s文字関係.DecodeChar(分類, True)
        End Get
    End Property

    ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            Return 1
        End Get
    End Property
    ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            ' Joins 年月日 with the hour and minute of 時刻, so any seconds are lost in the sort key.
            Return CDate(fc.d日付関係.西暦YMD_SQL形式111_Slash(年月日) & " " & fc.d日付関係.時間HM(時刻, False))
        End Get
    End Property
    ''' <summary>
    ''' データをケア記録行表示コントロールに表示する
    ''' </summary>
    ''' <param name="Ctl">表示対象のケア記録行コントロールオブジェクト</param>
    ''' <param name="m検索_職種">検索中の職種</param>
    ''' <remarks></remarks>
    Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        Ctl.ShowDataToScreen(Me, m検索_職種)

        '情報公開の表示設定、欄中央上部の文章表示設定、
        '文章表示領域の自動設定処理はいらない

        '-----画像処理-----
        If 写真バイナリキー <> "" Then
            Ctl.MyImage1.Visible = True
            Ctl.MyImage1.Location = New Point(290, 1)
            Ctl.MyImage1._LoadData(写真バイナリキー)
            Ctl.rtxt内容.Location = New Point(440, 1)
            Ctl.rtxt内容.Width = 313
        End If
    End Sub
    Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As System.Windows.Forms.Form Implements Iデータ_ケア記録.CreateDlgケア記録
        Dim dlg As New dケア記録_経過記録(設定画面ID)
        dlg.Is新規 = IsNew

        dlg.mdata = Me

        Return dlg
    End Function
    ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
        Get
            ' IIf evaluates both branches, so the staff lookup runs even when a job type is given.
            Return IIf("" = arg検索中の職種, mCashManager.Get職員情報(GetString職員情報).職種(True), arg検索中の職種)
        End Get
    End Property
    ReadOnly Property Getサービス種類() As String Implements Iデータ_ケア記録.Getサービス種類
        Get
            Return サービス種類
        End Get
    End Property
    ReadOnly Property GetIntソート用番号() As Integer Implements Iデータ_ケア記録.GetIntソート用番号
        Get
            Return 1
        End Get
    End Property
End Class

'　■ケア記録_日々の記録
Public Class cデータ_ケア記録用_バイタル記録
    Inherits cデータ_バイタル
    Implements Iデータ_ケア記録

#Region "キャッシュ："

    ''' <summary>
    ''' Vital records sort by the time they were recorded, the same value that GetString記録日時 formats
    ''' for display.
    ''' </summary>
    Public ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            Return 記録日時
        End Get
    End Property

    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            ' The recorder's name is looked up each time through mCashManager, keyed by the staff
            ' code that GetString職員情報 also returns.
            Return mCashManager.Get職員情報(職員コード).氏名
        End Get
    End Property

    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            Return 職員コード
        End Get
    End Property
    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            ' Joins three pieces with no separators: the Japanese-era date, the weekday as one
            ' character in brackets, then hours and minutes.
            Return fc.d日付関係.和暦YMD(記録日時, False) & fc.d日付関係.曜日_カッコつき1文字(記録日時) & fc.d日付関係.時間HM(記録日時, False)
        End Get
    End Property

    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            Dim Ret As String = ""

            Dim i As String

            Dim arr(0 To 5) As String

            ' The order of this array fixes the display order. A measurement that is blank yields
            ' an empty string, which adds nothing to the text and no length to the current line.
            arr(0) = Get体重String(体重)
            arr(1) = Get脈拍String(脈拍)
            arr(2) = Get呼吸String(呼吸)
            arr(3) = Get血圧String(血圧_高, 血圧_低)
            arr(4) = Get体温String(体温)
            arr(5) = Get酸素飽和度String(酸素)


            '1行の最適文字 11*6-5-2 ＝59 全角
            '1行の最適文字 は全角10
            '1行 = 全角10文字 * 2 = 半角20文字
            Dim MAX行長さ As Integer = 20 * 3 + 8
            ' NowLen counts the byte length of the current line so far. The line limit of 68 is 20
            ' * 3 + 8.
            Dim NowLen As Integer = 0

            For Each i In arr
                '長さ計算
                If NowLen + fc.s文字関係.ByteLengthFromString(i) >= MAX行長さ Then
                    Ret &= vbNewLine
                    NowLen = 0
                End If
                Ret &= i
                NowLen += fc.s文字関係.ByteLengthFromString(i)
            Next

            ' The memo block, with a blank line, a heading and a dashed rule, appears only when a
            ' comment exists. The comment text is passed to SenteceToString with 26 as its second
            ' argument.
            If "" <> コメント Then
                Ret &= vbNewLine & vbNewLine & "メモ：" & vbNewLine

                Ret &= " -------------------------------------------------------" & vbNewLine

                Ret &= m印刷処理.SenteceToString(コメント, 26)

            End If
            Return Ret
        End Get
    End Property

    Private Function Get体重String(ByVal arg体重 As String) As String
        ' Blank, "0.0" and "000.0" count as no weight. Val drops leading zeros, so "065.5" shows
        ' as "【体重】65.5Kg".
        If "" <> arg体重 And Not "0.0" = arg体重 And Not "000.0" = arg体重 Then
            Return "【体重】" & Val(arg体重) & "Kg"
        Else
            Return ""
        End If
    End Function

    Private Function Get脈拍String(ByVal arg脈拍 As String) As String
        If "" <> arg脈拍 Then
            ' The pulse value is padded with spaces and cut to exactly three characters, so "72"
            ' becomes "72 " and "1234" becomes "123".
            Return "【脈拍】" & Mid(脈拍 & "   ", 1, 3) & "回/分"
        Else
            Return ""
        End If
    End Function

    Private Function Get呼吸String(ByVal arg呼吸 As String) As String
        If "" <> arg呼吸 Then
            Return "【呼吸】" & Mid(呼吸 & "   ", 1, 3) & "回/分"
        Else
            Return ""
        End If
    End Function

    Private Function Get血圧String(ByVal arg血圧_高 As String, ByVal arg血圧_低 As String) As String
        ' Only the high value decides whether blood pressure is shown. A blank low value still
        ' prints as three spaces after the slash.
        If "" <> arg血圧_高 Then
            Return "【血圧高/低】" & Mid(arg血圧_高 & "   ", 1, 3) & "/" & Mid(arg血圧_低 & "   ", 1, 3) & "mmHg"
        Else
            Return ""
        End If
    End Function

    Private Function Get体温String(ByVal arg体温 As String) As String
        If "" <> arg体温 Then
            ' Temperature gets five characters, so "36.5" becomes "36.5 ".
            Return "【体温】" & Mid(arg体温 & "     ", 1, 5) & "℃ "
        Else
            Return ""
        End If
    End Function

    Private Function Get酸素飽和度String(ByVal arg酸素 As String) As String
        If "" <> arg酸素 Then
            Return "【血中酸素飽和度】" & Mid(arg酸素 & "   ", 1, 3) & "％ "
        Else
            Return ""
        End If
    End Function

#End Region

#Region "Iデータ_ケア記録"
    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            Return "バイタル記録"
        End Get
    End Property

    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            ' Fixed category number 3, paired with the category name "バイタル記録" above.
            Return 3
        End Get
    End Property

    Public Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' The row control does the drawing itself and receives this record together with the
        ' job-type filter.
        Ctl.ShowDataToScreen(Me, m検索_職種)
    End Sub

    ''' <summary>
    ''' The vital-sign dialog is built with the screen ID and the new-record flag, and it edits this
    ''' same record object through mdata.
    ''' </summary>
    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As Form Implements Iデータ_ケア記録.CreateDlgケア記録
        Dim dlg As New dケア記録_バイタル(設定画面ID)
        dlg.Is新規 = IsNew
        dlg.mdata = Me
        Return dlg
    End Function

    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
        Get
            ' With no job type being searched, the recorder's job type comes from the staff cache.
            ' Otherwise the search value is returned unchanged.
            Return IIf("" = arg検索中の職種, mCashManager.Get職員情報(GetString職員情報).職種(True), arg検索中の職種)
        End Get
    End Property

    Public ReadOnly Property Getサービス種類() As String Implements Iデータ_ケア記録.Getサービス種類
        Get
            Return サービス種類
        End Get
    End Property


#End Region


    Public ReadOnly Property GetIntソート用番号() As Integer Implements Iデータ_ケア記録.GetIntソート用番号
        Get
            ' Every vital record returns the same sort number, 1.
            Return 1
        End Get
    End Property
End Class

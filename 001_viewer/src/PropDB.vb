''' <summary>
''' Holds process-wide flags for connection errors, trial editions and authentication linkage, plus
''' two properties on the K_管理情報 table: an install date, and a registration number that is read
''' through AdoObj_Seq but written through AdoObj.
''' </summary>
Module PropDB
    Public IsConnectionError As Boolean = False             'True接続エラーの時
    Public IsIgnoreConnectionError As Boolean = False       'TrueはじめからVIEWERのみを起動した初期値
    Public IsTrial As Boolean = False                       '体験版かどうか
    Public IsNinsyoRenkei As Boolean = False                '認証連携版か
    Public IsHelperTrial As Boolean = False                 '事業所連携ヘルパー、ケアマネ支援　体験版ならTrue

    Public Property HelperInstallDate() As Date
        Get
            AdoObj.GetRs_Update("K_管理情報", "")
            If AdoObj.EOF Then
                ' For a Date, Nothing means the type's minimum value, not a null.
                Return Nothing
            Else
                Return AdoObj.GetDate("")
            End If
        End Get
        Set(ByVal Value As Date)
        End Set
    End Property
    Public Property Update_利用者Key_最大Seq番号() As Integer       '修正 07.08.07 def
        Get
            AdoObj_Seq.GetRs("Select [登録番号] from [K_管理情報]")
            If AdoObj_Seq.EOF Then
            Else
                ' Yields the stored 登録番号 plus one, so a stored 41 returns 42; with no row the
                ' getter falls through and returns the Integer default 0.
                Return AdoObj_Seq.GetInt("登録番号") + 1
            End If
        End Get
        Set(ByVal Value As Integer)
            Dim wCols As New List(Of String)
            wCols.Add("登録番号")
            AdoObj.GetRs_Update(wCols, "K_管理情報", "")
            AdoObj.SetInt(wCols(0), Value)
            AdoObj.Update()
        End Set
    End Property
End Module

''' <summary>
''' Holds one training line of a functional-training record, meaning one plan item with its timing,
''' results, carried-out state and notes, and renders it as a labeled text block for the parent
''' record's content text. Training-item names, valid flags and units come from a shared cache of
''' the training master, keyed by the item's PK through the nested c機能訓練マスター entry type. That cache
''' must be built by CreateCashList機能訓練マスター before lookups can succeed. The text builder does this
''' itself, while ToString and the lookup property report or return Nothing when it is missing.
''' </summary>
Public Class cデータ_機能訓練記録02_詳細
    Inherits cデータ_基本

    Public PK_機能訓練記録_詳細 As Integer
    Public FK_機能訓練記録_基本 As Integer
    Public FK_機能訓練計画書_詳細 As Integer
    Public FK_訓練内容 As Integer
    Public 表示SEQ番号 As Integer
    Public FK_利用者 As String
    Public 設定画面ID As String
    Public 報告者 As String
    ''' <summary>
    ''' 選択肢：実施
    ''' </summary>
    ''' <remarks></remarks>
    Public 実施状況 As String
    ''' <summary>
    ''' 選択肢：他の利用者の対応・緊急対応・急病・体調不良・外出・家族の都合・他機関受診・その他
    ''' </summary>
    ''' <remarks></remarks>
    Public 中止理由 As String
    ''' <summary>
    ''' 時間を表すだけなので、日付は１としている。この値を直接参照しないことを要望。
    ''' </summary>
    ''' <remarks></remarks>
    Public 開始時刻 As Date
    ''' <summary>
    ''' 時間を表すだけなので、日付は１としている。この値を直接参照しないことを要望。
    ''' </summary>
    ''' <remarks></remarks>
    Public 終了時刻 As Date

    Public 結果_強度 As String
    Public 結果_量 As String
    Public 結果_セット As String

    ''' <summary>
    ''' reserve には選択肢としてCmbItem.FromList()をいれてます。
    ''' </summary>
    ''' <remarks></remarks>
    Public ボルグスケール As String

    Public 達成度 As String

    Public 特記事項 As String


    Public Overrides Function ToString() As String
        Dim s As String = ""
        s &= "PK" & Format(PK_機能訓練記録_詳細, "000") & "-" & Format(表示SEQ番号, "00")
        s &= mCashManager.Get利用者情報(FK_利用者).simei & "(" & FK_利用者 & ")"

        s &= " 親" & Format(FK_機能訓練記録_基本, "000")
        s &= " 実施<" & 実施状況 & "> " & CStr(IIf("" <> 中止理由, "理由:" & 中止理由, ""))

        ' The shared cache may not be built yet; in that case, ToString only notes this and does
        ' not rebuild it.
        If Nothing Is Cash機能訓練マスター Then
            s &= " <<機能訓練マスター Dictionary未初期化>>"
        Else
            ' The item key is turned into a string because cache entries are keyed by the master
            ' PK as text.
            Dim oCash As cCashData = Cash機能訓練マスター.Find(CStr(Me.FK_訓練内容))
            Dim o As cデータ_登録情報_機能訓練_訓練内容 = Nothing
            If oCash IsNot Nothing Then o = CType(oCash.mData, cデータ_登録情報_機能訓練_訓練内容)
            If o Is Nothing Then
                s &= " <<機能訓練マスター Not Found " & FK_訓練内容 & "?>>"
            Else
                s &= " 訓練MST(" & o.訓練内容名 & "#" & o.PK_訓練内容 & " " & CStr(IIf(o.有効フラグ, "", "!無効")) & ")"
            End If
        End If

        s &= " T名=" & _TBL名
        Return s
    End Function

    Public Sub New(ByVal adoObj As cAdo)
        MyBase.New(adoObj)
    End Sub
    Public Sub New()
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_日常業務_機能訓練記録02_詳細"
        End Get
    End Property


    '+++++++++++++++++++++++++++++++++++++++++++
    '_p設定画面ID
    '+++++++++++++++++++++++++++++++++++++++++++
    Public Property _p設定画面ID() As en.設定画面ID
        Get
            Return fc.ToInt(設定画面ID, False)
        End Get
        Set(ByVal Value As en.設定画面ID)
            設定画面ID = en.enumToString(Value, True)
        End Set
    End Property


    Public ReadOnly Property _p機能訓練マスター() As cデータ_登録情報_機能訓練_訓練内容
        Get
            ' Returns Nothing only while the cache is unbuilt. For an unknown item it returns a
            ' new blank master object, so callers reading units or names get default values
            ' instead of Nothing.
            If Nothing Is Cash機能訓練マスター Then Return Nothing '<無い場合もある>

            Dim o As cCashData
            o = Cash機能訓練マスター.Find(CStr(Me.FK_訓練内容))
            If o Is Nothing Then
                Return New cデータ_登録情報_機能訓練_訓練内容
            Else
                Return CType(o.mData, cデータ_登録情報_機能訓練_訓練内容)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Field-by-field copy. This class's own fields are all Integer, Date or String values, so
    ''' assigning a field on the copy leaves the original unchanged.
    ''' </summary>
    Public Shadows Function Clone() As cデータ_機能訓練記録02_詳細
        'オブジェクトの構造的複製(浅いコピー)
        Dim c機能訓練記録02_詳細 As cデータ_機能訓練記録02_詳細
        c機能訓練記録02_詳細 = DirectCast(Me.MemberwiseClone(), cデータ_機能訓練記録02_詳細)

        Return c機能訓練記録02_詳細
    End Function


    Public Shared Property Cash機能訓練マスター() As cCashList

    Public Shared Sub CreateCashList機能訓練マスター()
        ' Each call replaces the whole shared list with a freshly loaded one. Only master rows
        ' with a non-null [更新キー] are included.
        Cash機能訓練マスター = New cCashList

        Dim w前提条件 As String = "[更新キー] Is Not Null"

        For Each ado As cAdo In New SelectAll(cデータ_登録情報_機能訓練_訓練内容.TBL_NAME, w前提条件, "", fc.AdoObj_Seq)
            ' Wrapping each row in c機能訓練マスター makes its PK_訓練内容 the cache key used by Find.
            Dim o機能訓練マスター As New c機能訓練マスター
            o機能訓練マスター.mData = New cデータ_登録情報_機能訓練_訓練内容
            o機能訓練マスター.mData.LoadData_Ado(ado)

            Cash機能訓練マスター.Add(o機能訓練マスター, False)
        Next
    End Sub

    Public ReadOnly Property GetString詳細() As String

        Get
            Dim S As String = ""

            S &= " -------------------------------------------------------"
            S &= Environment.NewLine

            S &= "【内容】"
            ' The master cache is rebuilt from the database on every call, so _p機能訓練マスター below is
            ' never Nothing here and reflects current master rows.
            CreateCashList機能訓練マスター()
            If Not (Me._p機能訓練マスター Is Nothing) Then
                If Not Me._p機能訓練マスター.有効フラグ Then
                    S &= "*無効* " & Me._p機能訓練マスター.訓練内容名
                Else
                    S &= Me._p機能訓練マスター.訓練内容名
                End If
            End If
            S &= Environment.NewLine

            ' The time line appears only if at least one time is not midnight, and a midnight
            ' value prints as blanks. For example, a 09:30 start with a 00:00 end shows 09:30, the
            ' separator, and then spaces.
            If 開始時刻.ToString("HH:mm") <> "00:00" OrElse 終了時刻.ToString("HH:mm") <> "00:00" Then
                S &= "【時間】"
                S &= (開始時刻.ToString("HH:mm")).Replace("00:00", "     ")
                S &= " ～ "
                S &= (終了時刻.ToString("HH:mm")).Replace("00:00", "     ")
                S &= Environment.NewLine
            End If

            ' The result line is skipped when all three results are empty. Each filled value gets
            ' its master unit, and a space is added only when a later value follows, for example
            ' intensity 10 and sets 3 giving "10<unit> 3<unit>".
            If 結果_強度 = "" AndAlso 結果_セット = "" AndAlso 結果_量 = "" Then
            Else
                S &= "【実施回数】"
                If 結果_強度 <> "" Then
                    S &= 結果_強度
                    S &= Me._p機能訓練マスター.単位_強度
                    If 結果_セット <> "" OrElse 結果_量 <> "" Then S &= " "
                End If
                If 結果_セット <> "" Then
                    S &= 結果_セット
                    S &= Me._p機能訓練マスター.単位_セット
                    If 結果_量 <> "" Then S &= " "
                End If
                If 結果_量 <> "" Then
                    S &= 結果_量
                    S &= Me._p機能訓練マスター.単位_量
                End If
                S &= Environment.NewLine
            End If

            S &= "【実施状況】"
            If 実施状況 <> "" Then
                Dim RemovePrefix As String = ""
                ' The first two characters are removed as a prefix wherever that pair occurs. A
                ' one-character value prints nothing after the label, and an empty value prints
                ' 未実施.
                If 実施状況.Length > 1 Then
                    RemovePrefix = 実施状況.Substring(0, 2)
                    S &= 実施状況.Replace(RemovePrefix, "")
                End If
            Else
                S &= "未実施"
            End If
            S &= Environment.NewLine

            If ボルグスケール <> "" Then
                S &= "【ボルグスケール】"
                S &= ボルグスケール
                S &= Environment.NewLine
            End If

            If 達成度 <> "" Then
                S &= "【達成度】"
                S &= 達成度
                S &= Environment.NewLine
            End If
            If 特記事項 <> "" Then
                S &= "【メモ】"
                S &= 特記事項
                S &= Environment.NewLine
            End If

            Return S
        End Get
    End Property

    Public Class c機能訓練マスター
        Inherits cCashData

        Public Overrides ReadOnly Property Key() As String
            Get
                ' An entry without data gets an empty key; otherwise the master PK becomes the key
                ' text, which matches CStr(FK_訓練内容) in the lookups.
                If Me.mData Is Nothing Then
                    Return ""
                Else
                    Return CType(Me.mData, cデータ_登録情報_機能訓練_訓練内容).PK_訓練内容
                End If
            End Get
        End Property

        ''' <summary>
        ''' Both sort keys reuse the PK key, so cache order follows the master PK text, not a
        ''' reading or a custom order.
        ''' </summary>
        Public Overrides ReadOnly Property SortKey_フリガナ() As String
            Get
                Return Key
            End Get
        End Property

        Public Overrides ReadOnly Property SortKey_固有() As String
            Get
                Return Key
            End Get
        End Property
    End Class

End Class

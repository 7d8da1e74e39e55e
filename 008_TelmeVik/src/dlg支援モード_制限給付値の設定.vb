''' <summary>
''' Dialog that lets the user choose which provider rows (a service type plus an office) take the
''' units above the monthly support limit, and how many covered units each row keeps. On Load it
''' picks the plan or actual unit records of _請求計算_利用者情報 and turns each in-plan record into a c優先順位
''' row. It then applies the first to third priorities stored as strings in the month information,
''' and sorts and numbers the rows. The set, clear and move buttons edit ranks or limits, then call
''' calc単位数計算 to re-sort, renumber and spread the excess down the list, and refresh一覧リスト to redraw
''' it. OK writes the top three rows back into the month strings and into the matching records'
''' 制限給付値; if nothing was edited, OK behaves as Cancel.
''' </summary>
Public Class dlg支援モード_制限給付値の設定

#Region "IN/OUT関係"

    ''' <summary>
    ''' Must be set before the form loads; the 実績 value makes Load use the actual lists and colours
    ''' instead of the plan ones.
    ''' </summary>
    Public _予定または実績 As en.プランまたは実績
    ''' <summary>
    ''' Must be set before the form loads; Load reads its unit lists, month information and
    ''' insurance-card limit.
    ''' </summary>
    Public _請求計算_利用者情報 As c請求_利用者情報

    ''' <summary>
    ''' The unit records chosen on Load (plan or actual); OK writes 制限給付値 and self-pay ranks into
    ''' these same objects.
    ''' </summary>
    Private m単位数管理DB_リスト As List(Of c単位数管理DB_データ)
    ''' <summary>
    ''' The month record chosen on Load; its three priority strings are read on Load and rewritten
    ''' on OK.
    ''' </summary>
    Private m月単位情報 As c請求_月単位情報

#End Region

#Region "変数"

    ''' <summary>
    ''' One row of the list, identified by service type plus office, carrying the user's rank, the
    ''' covered units kept (制限単位数) and the units passed to self-pay (超過).
    ''' </summary>
    Private Class c優先順位
        Public 優先順位 As Integer
        Public Intサービス種類 As Integer
        Public FK_事業所 As String
        ''' <summary>
        ''' Integer.MinValue marks "no limit set" and is tested with mAdo.isNullInt throughout.
        ''' </summary>
        Public 制限単位数 As Integer = Integer.MinValue

        ''' <summary>
        ''' The record key also serves as the list item's internal key, so clicks and buttons find
        ''' rows through Find(list, key).
        ''' </summary>
        Public 単位数管理DB_更新キー As String

        Public 単位数管理DB_給付管理単位数 As Integer
        Public 単位数管理DB_超過単位数 As Integer


        ''' <summary>
        ''' Applies one stored priority string to rows already built from the unit records. The
        ''' string is split on commas into office, service type and an optional limit, which is the
        ''' layout edit優先事業所情報 writes.
        ''' </summary>
        Public Shared Sub Add(ByRef iリスト As List(Of c優先順位), ByVal i月単位情報_自費優先 As String, ByVal i優先順位 As Integer)
            Dim s() As String = Split(fc.s文字関係.DecodeChar(i月単位情報_自費優先, True), ",")
            ' Padding to four elements lets s(2) be read safely even when the string holds only
            ' office and type, or is empty.
            ReDim Preserve s(3) 'サービス種類, 事業所番号, [制限単位数]   を想定しているが、その他の場合にも対応

            ' An empty string means that priority slot was never set, so nothing changes.
            If "" = i月単位情報_自費優先 Then
            Else
                If "" <> s(0) AndAlso "" <> s(1) Then
                Else
                    fc._Assert(False, "自費優先順位情報が不正!")
                End If
                ' Field 1 is the service type and field 0 is the office, matching the order
                ' edit優先事業所情報 writes.
                Dim obj As c優先順位 = c優先順位.Find(iリスト, fc.ToInt(s(1), False), s(0))
                If obj IsNot Nothing Then
                    obj.優先順位 = i優先順位
                    '制限単位数 は 事業所別では記憶していないので注意
                    If "" <> s(2) Then
                        ' The stored limit is kept only when the row has none yet or the new value
                        ' is larger; for example, 300 then 500 leaves 500.
                        If mAdo.isNullInt(obj.制限単位数) Then
                            obj.制限単位数 = fc.ToInt(s(2), False)
                        ElseIf obj.制限単位数 < fc.ToInt(s(2), False) Then
                            obj.制限単位数 = fc.ToInt(s(2), False)
                        End If
                    End If

                Else
                    'プラン外の単位管理に吸収されてしまう場合が、ありえるのでここにたどり着く
                End If
            End If
        End Sub
        ''' <summary>
        ''' Builds or updates a row from a unit record. Covered units are monthly units minus
        ''' special additions minus non-limit excess; for example, 1000 - 50 - 0 = 950. When 制限給付値
        ''' is 700, the row's excess becomes 950 - 700 = 250.
        ''' </summary>
        Public Shared Sub Add(ByRef iリスト As List(Of c優先順位), ByVal i単位数管理DB_データ As c単位数管理DB_データ)
            '保険請求上の単位数
            Dim 保険請求_単位数 As Integer
            保険請求_単位数 = i単位数管理DB_データ.訪通_当月単位数 - i単位数管理DB_データ.単位数_特地加算や療養指導など
            保険請求_単位数 = 保険請求_単位数 - i単位数管理DB_データ.単位数_限度対象外_超過分

            ' With no 制限給付値 the excess stays 0, so the row keeps all its covered units.
            Dim in制限単位数 As Integer = 0
            If mAdo.isNullInt(i単位数管理DB_データ.制限給付値) Then
            Else
                in制限単位数 = 保険請求_単位数 - i単位数管理DB_データ.制限給付値
            End If
            ' The record's 制限給付値 goes in as the row limit, so an unset value arrives as
            ' Integer.MinValue.
            Add(iリスト, fc.ToInt(i単位数管理DB_データ.サービス種類コード, False), i単位数管理DB_データ.FK_サービス提供事業所番号, i単位数管理DB_データ.自費_優先順位, _
                i単位数管理DB_データ.制限給付値, i単位数管理DB_データ.更新キー, 保険請求_単位数, in制限単位数)

        End Sub
        ''' <summary>
        ''' Merges on service type plus office. An existing row takes the new rank, takes the limit
        ''' only when it is set, and takes the key and unit figures only when a key is given.
        ''' Otherwise a new row is appended.
        ''' </summary>
        Public Shared Sub Add(ByRef iリスト As List(Of c優先順位), ByVal iサービス種類 As Integer, _
                              ByVal iFK_事業所 As String, ByVal i優先順位 As Integer, ByVal i制限単位数 As Integer _
                              , Optional ByVal i更新キー As String = "", Optional ByVal i給付管理単位数 As Integer = 0, Optional ByVal i超過単位数 As Integer = 0)
            ' The list is passed ByRef so a Nothing list can be created here and seen by the
            ' caller.
            If iリスト Is Nothing Then
                iリスト = New List(Of c優先順位)
            End If
            For Each obj As c優先順位 In iリスト
                If iサービス種類 = obj.Intサービス種類 AndAlso iFK_事業所 = obj.FK_事業所 Then
                    'すでに登録されている
                    obj.優先順位 = i優先順位

                    If Not mAdo.isNullInt(i制限単位数) Then
                        obj.制限単位数 = i制限単位数
                    End If

                    ' Calls that only set a rank pass no key, which leaves the row's record link
                    ' and unit figures untouched.
                    If "" <> i更新キー Then
                        obj.単位数管理DB_更新キー = i更新キー
                        obj.単位数管理DB_給付管理単位数 = i給付管理単位数
                        obj.単位数管理DB_超過単位数 = i超過単位数
                    End If
                    Return
                End If
            Next
            Dim obj2 As New c優先順位
            iリスト.Add(obj2)
            With obj2
                .Intサービス種類 = iサービス種類
                .FK_事業所 = iFK_事業所
                .優先順位 = i優先順位
                .制限単位数 = i制限単位数

                .単位数管理DB_更新キー = i更新キー
                .単位数管理DB_給付管理単位数 = i給付管理単位数
                .単位数管理DB_超過単位数 = i超過単位数
            End With

        End Sub
        ''' <summary>
        ''' Returns the first row with the same service type and office, or Nothing; callers treat
        ''' Nothing as "no such row".
        ''' </summary>
        Public Shared Function Find(ByVal iリスト As List(Of c優先順位), ByVal iサービス種類 As Integer, ByVal iFK_事業所 As String) As c優先順位
            For Each obj As c優先順位 In iリスト
                If iサービス種類 = obj.Intサービス種類 AndAlso iFK_事業所 = obj.FK_事業所 Then
                    Return obj
                End If
            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Looks a row up by the record key stored in the list items; returns the first match or
        ''' Nothing.
        ''' </summary>
        Public Shared Function Find(ByVal iリスト As List(Of c優先順位), ByVal i更新キー As String) As c優先順位
            For Each obj As c優先順位 In iリスト
                If obj.単位数管理DB_更新キー = i更新キー Then
                    Return obj
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Total covered units over all rows; Load compares it with the monthly limit to get the
        ''' starting excess.
        ''' </summary>
        Public Shared Function Sum給付管理単位数(ByVal iリスト As List(Of c優先順位)) As Integer
            Sum給付管理単位数 = 0
            For Each obj As c優先順位 In iリスト
                Sum給付管理単位数 = Sum給付管理単位数 + obj.単位数管理DB_給付管理単位数
            Next
        End Function
        Public Shared Function Sum制限分単位数(ByVal iリスト As List(Of c優先順位)) As Integer
            Sum制限分単位数 = 0
            For Each obj As c優先順位 In iリスト
                Sum制限分単位数 = Sum制限分単位数 + obj.制限単位数
            Next
        End Function
        Public Shared Function Sum超過分単位数(ByVal iリスト As List(Of c優先順位)) As Integer
            Sum超過分単位数 = 0
            For Each obj As c優先順位 In iリスト
                Sum超過分単位数 = Sum超過分単位数 + obj.単位数管理DB_超過単位数
            Next
        End Function

        ''' <summary>
        ''' Spreads the excess down the sorted list from the given index. Rows above the index keep
        ''' their excess, which is taken off the total first. Each later row takes the whole
        ''' remainder if it fits in its covered units and stops the loop; otherwise it goes fully to
        ''' excess with limit 0. Example: excess 500, rows of 300 and 400 give the first row 300
        ''' (limit 0) and the second 200 (limit 200).
        ''' </summary>
        Public Shared Sub Calc再計算_制限給付単位数(ByVal iリスト As List(Of c優先順位), ByVal i割当て_超過分単位数 As Integer _
                                                    , ByVal i算定実施開始Index As Integer)
            Dim cf As cFor(Of c優先順位)

            ' Rows from the start index are reset first, so rows after the one where the remainder
            ' runs out stay at no limit and excess 0.
            For ii As Integer = i算定実施開始Index To iリスト.Count - 1
                Dim obj As c優先順位 = iリスト(ii)
                obj.制限単位数 = Integer.MinValue
                obj.単位数管理DB_超過単位数 = 0
            Next

            cf = New cFor(Of c優先順位)(iリスト, cFor(Of c優先順位).en処理順.先頭から)
            For Each obj As c優先順位 In cf
                If cf._pInt処理中Index < i算定実施開始Index Then
                    i割当て_超過分単位数 = i割当て_超過分単位数 - obj.単位数管理DB_超過単位数
                Else
                    ' A remainder of 0 also lands here and gives the row its full covered units as
                    ' the limit.
                    If i割当て_超過分単位数 <= obj.単位数管理DB_給付管理単位数 Then
                        obj.制限単位数 = obj.単位数管理DB_給付管理単位数 - i割当て_超過分単位数
                        obj.単位数管理DB_超過単位数 = i割当て_超過分単位数
                        Exit For

                    Else
                        obj.単位数管理DB_超過単位数 = obj.単位数管理DB_給付管理単位数
                        obj.制限単位数 = 0
                        i割当て_超過分単位数 = i割当て_超過分単位数 - obj.単位数管理DB_超過単位数
                    End If
                End If
            Next

        End Sub

        Public Class cソート_優先順位
            Implements System.Collections.Generic.IComparer(Of c優先順位)
            ''' <summary>
            ''' Sorts in descending order. Rank 1 maps to the highest fixed-width prefix, rank 2 to the
            ''' next, and so on, and rank 0 maps to all zeros. So ranked rows come first in rank order, then unranked rows with the
            ''' most covered units first. The zero padding keeps string order equal to numeric order
            ''' only while units fit in five digits.
            ''' </summary>
            Public Overloads Function Compare(ByVal x As c優先順位, ByVal y As c優先順位) As Integer Implements System.Collections.Generic.IComparer(Of c優先順位).Compare
                ' Nothing sorts before any row.
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                    Return -1
                ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                    Return 1
                End If

                ' Rank 1 with 1200 units gives "2147483646_01200", while rank 0 with 800 units
                ' gives "0000000000_00800".
                Dim tX As String = Format(CInt(IIf(0 = x.優先順位, 0, Integer.MaxValue - x.優先順位)), "0000000000") _
                                           & "_" & Format(x.単位数管理DB_給付管理単位数, "00000")
                Dim tY As String = Format(CInt(IIf(0 = y.優先順位, 0, Integer.MaxValue - y.優先順位)), "0000000000") _
                                           & "_" & Format(y.単位数管理DB_給付管理単位数, "00000")

                If tX > tY Then
                    Return -1
                ElseIf tX < tY Then
                    Return 1
                End If
                Return 0
            End Function

        End Class

        ''' <summary>
        ''' A shallow copy; Load uses it to keep the starting state of each row apart from the
        ''' edited rows.
        ''' </summary>
        Public Function Clone() As c優先順位
            Return CType(Me.MemberwiseClone, c優先順位)
        End Function
    End Class
    ''' <summary>
    ''' The rows the user edits, kept sorted by rank and renumbered 1..n by calc単位数計算.
    ''' </summary>
    Private m優先順位_リスト As List(Of c優先順位)
    'ユーザーがこの画面で操作する項目

    'キャンセルされた時に備え、初期値を保持
    Private m元に戻すための保存優先順位_リスト As List(Of c優先順位)

    'ロードした時に、累積超過分単位数の初期値は、保険情報の月内最高支給限度額を、超過している場合は決める
    Private m初期値_超過分単位数 As Integer

    ''' <summary>
    ''' Set by the clear button. refresh一覧リスト hides the rank column while it is set and resets it
    ''' afterwards, and OK writes no priorities while it is set.
    ''' </summary>
    Private mIs優先度クリア直後 As Boolean

    ''' <summary>
    ''' Set by any set, clear or move; OK checks it before asking to apply the changes.
    ''' </summary>
    Private isUpdate As Boolean

#End Region

#Region "OK/キャンセルボタン関係"

    ''' <summary>
    ''' Applies the edits only after a Yes answer. Every record's 制限給付値 and self-pay rank are reset,
    ''' and the three month strings are emptied. Then the first up to three rows are written back in
    ''' order, unless the last action was the clear button.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If isUpdate Then
            If MsgBoxResult.No = MsgBox("設定した内容を反映しますか？", MsgBoxStyle.YesNo) Then
                Return
            End If
        Else
            Cancel_Button_Click(sender, e)
            Return
        End If

        'データのクリアーは特にしない
        For Each obj As c単位数管理DB_データ In m単位数管理DB_リスト
            ' Integer.MinValue marks the value as unset, so only rows rewritten by
            ' set単位数管理DB_制限給付値 below end up with a limit.
            obj.制限給付値 = Integer.MinValue

        Next

        c単位数管理DB_データ.自費_優先順位_リセット(m単位数管理DB_リスト)
        m月単位情報.自費_第一優先_指定事業所番号 = ""
        m月単位情報.自費_第二優先_指定事業所番号 = ""
        m月単位情報.自費_第三優先_指定事業所番号 = ""

        ' After a clear, the emptied strings and reset values are saved as they are, leaving no
        ' priorities.
        If mIs優先度クリア直後 Then
        Else
            If 1 <= m優先順位_リスト.Count Then
                m月単位情報.自費_第一優先_指定事業所番号 = edit優先事業所情報(m優先順位_リスト(0))
                set単位数管理DB_制限給付値(m優先順位_リスト(0))

                If 2 <= m優先順位_リスト.Count Then
                    m月単位情報.自費_第二優先_指定事業所番号 = edit優先事業所情報(m優先順位_リスト(1))
                    set単位数管理DB_制限給付値(m優先順位_リスト(1))

                    If 3 <= m優先順位_リスト.Count Then
                        m月単位情報.自費_第三優先_指定事業所番号 = edit優先事業所情報(m優先順位_リスト(2))
                        set単位数管理DB_制限給付値(m優先順位_リスト(2))
                    End If
                End If

            End If

        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the stored priority string "office,type[,limit]" and encodes it. Rows with service
    ''' type 0 or an empty office give an encoded empty string. The limit is added only when it is
    ''' set and differs from the covered units; for example, 400 covered with limit 300 gives
    ''' "office,type,300".
    ''' </summary>
    Private Function edit優先事業所情報(ByVal i優先順位 As c優先順位) As String
        Dim c As String = ""
        With i優先順位
            If 0 < .Intサービス種類 AndAlso "" <> .FK_事業所 Then
                c = .FK_事業所 & "," & .Intサービス種類


                If Not mAdo.isNullInt(.制限単位数) Then
                    If .単位数管理DB_給付管理単位数 <> .制限単位数 Then
                        c = c & "," & .制限単位数
                    End If
                End If
            End If
        End With
        Return fc.s文字関係.EncodeChar(c, True)
    End Function

    ''' <summary>
    ''' Finds the unit record with the row's service type and office. When the row's limit differs
    ''' from its covered units, it marks that record's self-pay rank through Set最大の自費_優先順位, copies
    ''' the limit into 制限給付値 and stops.
    ''' </summary>
    Private Sub set単位数管理DB_制限給付値(ByVal i優先順位 As c優先順位)
        '制限給付値に、キャンセルがねらった、制限を変更した場合のみ、値を設定する
        '制限を解除するために「初期値」を設定するような場合は、とりあえず今のところは記録無し
        For Each obj As c単位数管理DB_データ In m単位数管理DB_リスト
            With i優先順位
                If i優先順位.Intサービス種類 = fc.ToInt(obj.サービス種類コード, False) AndAlso i優先順位.FK_事業所 = obj.FK_サービス提供事業所番号 Then
                    If .単位数管理DB_給付管理単位数 <> .制限単位数 Then
                        c単位数管理DB_データ.Set最大の自費_優先順位(m単位数管理DB_リスト, .Intサービス種類, .FK_事業所)
                        obj.制限給付値 = .制限単位数
                        Exit For
                    End If
                End If
            End With

        Next
    End Sub

#End Region

#Region "画面ロード関係"

    ''' <summary>
    ''' The plan lists are the default; the actual lists replace them when _予定または実績 is 実績. After
    ''' building and sorting the rows, it saves clones for undo, sets up the numeric column, draws
    ''' the list and wires the buttons.
    ''' </summary>
    Private Sub dlg支援モード_制限給付値の設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            .lblメッセージ.Text = ""

            'データコピー
            m単位数管理DB_リスト = _請求計算_利用者情報.DB単位数管理プラン_リスト
            m月単位情報 = _請求計算_利用者情報.DB月単位情報_プラン

            zBase見出し.BackColor = Run.Get背景色と枠色(en.タブボタン_番号.予定管理)
            If _予定または実績 = en.プランまたは実績.実績 Then
                m単位数管理DB_リスト = _請求計算_利用者情報.DB単位数管理実績_リスト
                m月単位情報 = _請求計算_利用者情報.DB月単位情報_実績
                zBase見出し.BackColor = Run.Get背景色と枠色(en.タブボタン_番号.実績管理)
            End If


            'プランとマスタ支給限度管理の整合性をチェック

            '超過分がある明細、または実績管理上の優先順位x=1 以降が設定された明細の 優先順位情報を作る
            m優先順位_リスト = New List(Of c優先順位)
            For Each obj As c単位数管理DB_データ In m単位数管理DB_リスト
                ' Records with no monthly units apart from the special additions get no row, so
                ' they can never take a rank or a limit.
                If 0 = obj.訪通_当月単位数 - obj.単位数_特地加算や療養指導など Then
                    'プラン内に存在しない項目なので除外
                    Continue For
                End If

                c優先順位.Add(m優先順位_リスト, obj)

            Next

            '優先順位のテーブルは data1_2 の第4カラム優先順位xの x=1またはx=2行目 の事業所情報(に既に記録されている
            c優先順位.Add(m優先順位_リスト, m月単位情報.自費_第一優先_指定事業所番号, 1)
            ' The three stored strings are applied after the rows exist, because Add with a string
            ' only updates matching rows and ignores strings with no matching row.
            c優先順位.Add(m優先順位_リスト, m月単位情報.自費_第二優先_指定事業所番号, 2)
            c優先順位.Add(m優先順位_リスト, m月単位情報.自費_第三優先_指定事業所番号, 3)

            'ソートをする
            m優先順位_リスト.Sort(New c優先順位.cソート_優先順位)

            '優先度2までの事業分のキーの明細に、その行が優先順位行と記録する
            'その後 その明細が優先順位何行目かを記録
            For ii As Integer = 0 To m優先順位_リスト.Count - 1
                m優先順位_リスト(ii).優先順位 = ii + 1
                ' The starting limit is recomputed as covered units minus excess for every row;
                ' for example, 950 - 250 = 700.
                m優先順位_リスト(ii).制限単位数 = m優先順位_リスト(ii).単位数管理DB_給付管理単位数 - m優先順位_リスト(ii).単位数管理DB_超過単位数
            Next


            m元に戻すための保存優先順位_リスト = New List(Of c優先順位)
            For Each obj As c優先順位 In m優先順位_リスト
                m元に戻すための保存優先順位_リスト.Add(obj.Clone)
            Next
            Dim eExtra1 As New My一覧SelectListコントロール付き.cExtraコントロール_定義
            eExtra1.ctl = New MyNumeric
            eExtra1.left = 100
            With .My一覧SelectListコントロール付き1
                ._CreateControl(New My一覧SelectListコントロール付き.cExtraコントロール_定義() {eExtra1}, 0)
            End With


            ' Integer.MinValue only sorts and renumbers, so the excess values loaded from the
            ' records are shown unchanged.
            calc単位数計算(Integer.MinValue)
            refresh一覧リスト()
            show単位数情報()

            ' The starting excess is total covered units above the monthly limit, floored at 0;
            ' for example, 3000 - 2500 = 500, while 2000 against 2500 gives 0. It is set here,
            ' after the first draw, and every later recalculation and range check starts from it.
            m初期値_超過分単位数 = Math.Max(0, c優先順位.Sum給付管理単位数(m優先順位_リスト) - _請求計算_利用者情報.保険証情報.月内_最高支給限度額)

        End With

        AddHandler My一覧SelectListコントロール付き1.My一覧SelectList1.MyGradSelectList1._MyListClicking_クリック行Obj, AddressOf ev一覧リストClicking
        AddHandler My一覧SelectListコントロール付き1.My一覧SelectList1._MyListClick, AddressOf ev一覧リストClick
        AddHandler Button1.Click, AddressOf ev優先順位_高Click
        AddHandler Button2.Click, AddressOf ev優先順位_低Click
        AddHandler Button3.Click, AddressOf ev設定ボタンClick
        AddHandler Button4.Click, AddressOf ev優先度クリアボタンClick

        ' The input panel stays disabled until a row is clicked.
        showPanel(False)
    End Sub

    Private Sub ev一覧リストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
    End Sub

    ''' <summary>
    ''' Shows the clicked row's limit for editing. For ranks 1 to 3 the panel is enabled and the
    ''' allowed range is shown. showPanel clears the message label, which is why the message is
    ''' written after it.
    ''' </summary>
    Private Sub ev一覧リストClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        Dim obj2 As c優先順位 = c優先順位.Find(m優先順位_リスト, obj.内部キー)
        If obj2 IsNot Nothing Then
            MyNumeric1.Text = ""
            If mAdo.isNullInt(obj2.制限単位数) Then
            Else
                MyNumeric1.TextBox1.Text = obj2.制限単位数
                MyNumeric1.TextBox1.SelectAll()
            End If

            If obj2.優先順位 <= 3 Then
                showPanel(True)

                '数値範囲指定メッセージを表示
                Dim iMin As Integer = Math.Max(0, obj2.単位数管理DB_給付管理単位数 - calc累積超過分_単位数(obj.内部キー))
                ' Example with starting excess 500 and rows of 300, 400 and 200: for the 400 row
                ' the minimum is 400 - 200 = 200 and the maximum is 400 - 0 = 400.
                Dim iMax As Integer = Math.Max(0, obj2.単位数管理DB_給付管理単位数 - calc超過分_最大単位数(obj.内部キー))

                If iMin = iMax Then
                    Me.lblメッセージ.Text = "「" & Format(iMax, "#,##0") & "」のみ入力できます。"
                Else
                    Me.lblメッセージ.Text = "「" & Format(iMin, "#,##0") & "」から「" & Format(iMax, "#,##0") & "」まで入力できます。"
                End If
            Else
                Me.lblメッセージ.Text = "優先順位1～3の行のみ設定できます。"
                showPanel(False)
            End If
        Else
            MyNumeric1.Text = ""
            showPanel(True)
        End If
    End Sub

    Private Sub show単位数情報()
        With Me
            .lbl要介護度.Text = "(" & _請求計算_利用者情報.保険証情報.月内_最高要介護度 & ")"
            .lbl区分支給限度単位数.Text = Format(_請求計算_利用者情報.保険証情報.月内_最高支給限度額, "#,##0") & " 単位"
            .lbl合計_給付管理単位数.Text = Format(c優先順位.Sum給付管理単位数(m優先順位_リスト), "#,##0") & " 単位"
            .Label1.Text = Format(c優先順位.Sum超過分単位数(m優先順位_リスト), "#,##0") & " 単位"
        End With

    End Sub
    Private Sub showPanel(ByVal is有効 As Boolean)
        GroupBox1.Enabled = is有効

        MyNumeric1.Enabled = is有効
        Button3.Enabled = is有効

        If is有効 Then
            MyNumeric1.Focus()

        End If

        Me.lblメッセージ.Text = ""
    End Sub
    ''' <summary>
    ''' Re-sorts by rank and renumbers 1..n, so rank-0 rows follow the ranked ones, ordered by
    ''' covered units. The excess is spread again only when the start index is 0 or more.
    ''' </summary>
    Private Sub calc単位数計算(ByVal i計算開始位置 As Integer)
        m優先順位_リスト.Sort(New c優先順位.cソート_優先順位)

        '優先順位に応じて、連結データを修正
        Dim cf As New cFor(Of c優先順位)(m優先順位_リスト, cFor(Of c優先順位).en処理順.先頭から)
        For Each obj As c優先順位 In cf
            obj.優先順位 = cf._pInt処理中Index + 1
        Next
        If 0 <= i計算開始位置 Then
            '順番に計算
            c優先順位.Calc再計算_制限給付単位数(m優先順位_リスト, m初期値_超過分単位数, i計算開始位置)
        End If

    End Sub

    Private Sub refresh一覧リスト()
        With Me.My一覧SelectListコントロール付き1.My一覧SelectList1
            .ListClear()
            .ListIndex = -1

            .BeginUpdate()
            For Each obj As c優先順位 In m優先順位_リスト
                ' The record key is stored as the item's internal key so clicks and buttons can
                ' find the row again.
                Dim obj2 As New c一覧ComboData(False, "", "", obj.単位数管理DB_更新キー)
                .ListAdd(obj2)
                Dim t As String

                t = "" '優先
                ' Ranks above 3 are left blank, since only the first three are stored; right after
                ' a clear all ranks are blank.
                t = IIf(3 >= obj.優先順位 AndAlso Not mIs優先度クリア直後, obj.優先順位, "")
                obj2._MyAddItem(t, True, System.Drawing.Color.Black, 10)

                Dim intサービス種類 As Integer = obj.Intサービス種類
                Dim c As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(obj.FK_事業所)
                '文字基本情報を再構成
                Dim color As System.Drawing.Color
                color = PropIni.SS_FaceColor(intサービス種類, en.定義_透明度.不透明, False)
                obj2._MyAddItem("■", True, color, 33)
                Dim t基本情報 As String
                t基本情報 = c請求_基本.Getサービス種類名称(intサービス種類, en.Getサービス種類名称_オプション.短縮名)
                obj2._MyAddItem(t基本情報, True, System.Drawing.Color.Black, 46)

                obj2._MyAddItem(c.事業所番号, True, System.Drawing.Color.Black, 136)
                obj2._MyAddItem(fc.s文字関係.Mid_半角文字数指定(c.GetKobetuMeisyo(intサービス種類), 36, False), True, System.Drawing.Color.Black, 210)

                t = ""
                t = fc.s文字関係.To文字列_半角文字数桁固定(Format(obj.単位数管理DB_給付管理単位数, "#,##0"), 10, False)
                obj2._MyAddItem(t, True, System.Drawing.Color.Black, 425)
                ' A row with no limit shows its covered units as the limit.
                t = fc.s文字関係.To文字列_半角文字数桁固定(Format(CInt(IIf(mAdo.isNullInt(obj.制限単位数), _
                                                                obj.単位数管理DB_給付管理単位数, obj.制限単位数)), "#,##0"), 10, False)
                obj2._MyAddItem(t, True, System.Drawing.Color.Black, 491)

                t = fc.s文字関係.To文字列_半角文字数桁固定(Format(obj.単位数管理DB_超過単位数, "#,##0"), 10, False)
                obj2._MyAddItem(t, True, System.Drawing.Color.Black, 570)

            Next
            .EndUpdate()
        End With
        ' The clear flag lasts only for this one redraw; the clear button sets it again afterwards
        ' so that OK can still see it.
        mIs優先度クリア直後 = False
    End Sub

    ''' <summary>
    ''' Sets every rank to 0, so the re-sort orders rows by covered units, highest first. The excess
    ''' is then spread again from the top.
    ''' </summary>
    Private Sub ev優先度クリアボタンClick(ByVal sender As Object, ByVal e As EventArgs)
        For Each obj As c優先順位 In m優先順位_リスト
            obj.優先順位 = 0
        Next
        calc単位数計算(0)
        mIs優先度クリア直後 = True
        refresh一覧リスト()
        isUpdate = True
        mIs優先度クリア直後 = True
    End Sub

    ''' <summary>
    ''' Checks the entered limit for the selected row against the same range shown on click. A blank
    ''' entry clears the row's limit and rank. The excess is then spread again from the row itself
    ''' after a clear, or from the next row after a value is set.
    ''' </summary>
    Private Sub ev設定ボタンClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex
        If 0 <= i Then
            Dim obj2 As c一覧ComboData = Me.My一覧SelectListコントロール付き1.My一覧SelectList1.List(i)

            Dim i累積単位数 As Integer = calc累積超過分_単位数(obj2.内部キー)
            Dim obj As c優先順位 = c優先順位.Find(m優先順位_リスト, obj2.内部キー)
            Dim isClearされた As Boolean = False

            If obj IsNot Nothing Then
                Dim c As Integer = fc.ToInt(MyNumeric1.Text, False)
                Dim i最小単位数 As Integer = Math.Max(0, obj.単位数管理DB_給付管理単位数 - i累積単位数)
                Dim i最大単位数 As Integer = Math.Max(0, obj.単位数管理DB_給付管理単位数 - calc超過分_最大単位数(obj2.内部キー))

                ' A blank entry always passes the range check.
                If "" = MyNumeric1.Text OrElse (i最小単位数 <= c AndAlso c <= i最大単位数) Then
                Else
                    ' A remaining excess of 0 before this row means no limit can be set, so a more
                    ' specific message is shown.
                    If 0 = i累積単位数 Then
                        MsgBox("計算後の超過分単位数が「0単位」なので、設定できません。")
                        Exit Sub
                    Else
                        MsgBox(String.Format("「{0}」から「{1}」までの範囲で入力してください。", Format(i最小単位数, "#,##0"), Format(i最大単位数, "#,##0")))
                        Exit Sub
                    End If
                End If

                If "" = MyNumeric1.Text Then
                    obj.制限単位数 = Integer.MinValue
                    obj.単位数管理DB_超過単位数 = 0
                    obj.優先順位 = 0
                    isClearされた = True
                Else
                    obj.制限単位数 = fc.ToInt(MyNumeric1.Text, False)
                    ' The units the row gives up become its excess; for example, 400 covered with
                    ' limit 300 gives 100.
                    obj.単位数管理DB_超過単位数 = obj.単位数管理DB_給付管理単位数 - obj.制限単位数
                End If
                isUpdate = True
            End If
            If isClearされた Then
                calc単位数計算(i + 0)
            Else
                calc単位数計算(i + 1)
            End If

            refresh一覧リスト()
            Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex = i
        End If
    End Sub

    ''' <summary>
    ''' Returns the starting excess minus the excess already taken by rows above the keyed row, or 0
    ''' when the key is not found. The allowed minimum limit is covered units minus this value.
    ''' </summary>
    Private Function calc累積超過分_単位数(ByVal i更新キー As String) As Integer
        Dim i As Integer = Me.m初期値_超過分単位数
        For Each obj As c優先順位 In m優先順位_リスト
            If i更新キー = obj.単位数管理DB_更新キー Then
                Return i
            Else
                i = i - obj.単位数管理DB_超過単位数
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Takes the excess remaining at the keyed row and subtracts the covered units of the following
    ''' rows up to list index 3, floored at 0. This is the least the keyed row must still take, so
    ''' covered units minus it gives the largest allowed limit.
    ''' </summary>
    Private Function calc超過分_最大単位数(ByVal i更新キー As String) As Integer
        Dim i As Integer = Me.m初期値_超過分単位数
        Dim ii As Integer = 0

        'ii を指定する更新キー --（超過単位数を賄う）-->  負担単位数確定
        For ii = 0 To m優先順位_リスト.Count - 1
            Dim obj As c優先順位 = m優先順位_リスト(ii)
            If i更新キー = obj.単位数管理DB_更新キー Then
                Exit For
            Else
                i = i - obj.単位数管理DB_超過単位数
            End If
        Next

        '負担単位数確定 --（第４優先行以降の全部の 給付管理対象内単位数 を賄う)-->  自費単位数確定
        For ii = ii + 1 To Math.Min(3, m優先順位_リスト.Count - 1)
            With CType(Me.m優先順位_リスト(ii), c優先順位)
                i = i - .単位数管理DB_給付管理単位数
            End With
        Next
        Return Math.Max(0, i)

    End Function

#End Region

#Region "グリッドの行順位変更"
    ''' <summary>
    ''' Moves the selected row up one place. A row ranked 4 or lower jumps to the third place, and
    ''' every row below then loses its rank and falls back into covered-unit order. The list is then
    ''' recalculated from the top, redrawn, and the moved row is selected again.
    ''' </summary>
    Private Sub ev優先順位_高Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If 0 < Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex AndAlso _
           Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex < Me.My一覧SelectListコントロール付き1.My一覧SelectList1.List.Count - 0 Then


            Dim OrgItemObj As c一覧ComboData = My一覧SelectListコントロール付き1.My一覧SelectList1.List(My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex)
            Dim OrgSeg_F As c優先順位 = c優先順位.Find(m優先順位_リスト, OrgItemObj.内部キー)
            If OrgSeg_F Is Nothing Then
                Return

            End If

            Dim up一段上 As c一覧ComboData = My一覧SelectListコントロール付き1.My一覧SelectList1.List(Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex - 1)
            ' Only the first three places keep a rank, so a lower row swaps with the row in index
            ' 2 rather than with its neighbour.
            If 4 <= OrgSeg_F.優先順位 Then
                up一段上 = Me.My一覧SelectListコントロール付き1.My一覧SelectList1.List(2)
            End If
            Dim UpSeg_F As c優先順位 = c優先順位.Find(m優先順位_リスト, up一段上.内部キー)
            If UpSeg_F Is Nothing Then
                Return
            End If

            Dim t優先順位 As Integer
            t優先順位 = OrgSeg_F.優先順位
            OrgSeg_F.優先順位 = UpSeg_F.優先順位
            ' A plain swap when both rows are within the top three; otherwise the displaced row
            ' and all rows ranked 4 or more lose their rank.
            If 3 >= t優先順位 Then
                UpSeg_F.優先順位 = t優先順位
            Else
                UpSeg_F.優先順位 = 0
                For ii As Integer = 0 To m優先順位_リスト.Count - 1
                    If 4 <= m優先順位_リスト(ii).優先順位 Then
                        m優先順位_リスト(ii).優先順位 = 0
                    End If
                Next
            End If
            Me.isUpdate = True

            calc単位数計算(0)
            refresh一覧リスト()

            'カーソルを動かした、移動したオブジェクトへ
            Dim cf As New cFor(Of c一覧ComboData)(My一覧SelectListコントロール付き1.My一覧SelectList1.List, cFor(Of c一覧ComboData).en処理順.先頭から)
            For Each obj As c一覧ComboData In cf
                If obj.内部キー = OrgItemObj.内部キー Then
                    My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex = cf._pInt処理中Index
                    Exit For
                End If
            Next
            Return
        Else
            If 0 <= Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex Then
                MsgBox("これ以上移動できません")
            Else
                MsgBox("行を選択して下さい。")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Moves one of the first three rows down one place by swapping ranks with the next row. If
    ''' that pushes it to rank 4 or lower, every such row loses its rank and falls into covered-unit
    ''' order. The list is then recalculated, redrawn, and the moved row is selected again.
    ''' </summary>
    Private Sub ev優先順位_低Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex
        If 0 <= i AndAlso i <= 2 AndAlso i < Me.My一覧SelectListコントロール付き1.My一覧SelectList1.List.Count - 1 Then

            Dim t優先順位 As Integer

            Dim OrgItemObj As c一覧ComboData = My一覧SelectListコントロール付き1.My一覧SelectList1.List(My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex)
            Dim OrgSeg_F As c優先順位 = c優先順位.Find(m優先順位_リスト, OrgItemObj.内部キー)
            If OrgSeg_F Is Nothing Then
                Return
            End If

            Dim dw一段下 As c一覧ComboData = My一覧SelectListコントロール付き1.My一覧SelectList1.List(Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex + 1)
            Dim DwSeg_F As c優先順位 = c優先順位.Find(m優先順位_リスト, dw一段下.内部キー)
            If DwSeg_F Is Nothing Then
                Return
            End If

            '優先順位を交換
            t優先順位 = OrgSeg_F.優先順位
            OrgSeg_F.優先順位 = DwSeg_F.優先順位
            DwSeg_F.優先順位 = t優先順位
            If 4 <= OrgSeg_F.優先順位 Then
                For ii As Integer = 0 To m優先順位_リスト.Count - 1
                    If 4 <= m優先順位_リスト(ii).優先順位 Then
                        m優先順位_リスト(ii).優先順位 = 0
                    End If
                Next
            End If
            Me.isUpdate = True

            calc単位数計算(0)
            refresh一覧リスト()

            'カーソルを動かした、移動したオブジェクトへ
            Dim cf As New cFor(Of c一覧ComboData)(My一覧SelectListコントロール付き1.My一覧SelectList1.List, cFor(Of c一覧ComboData).en処理順.先頭から)
            For Each obj As c一覧ComboData In cf
                If obj.内部キー = OrgItemObj.内部キー Then
                    My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex = cf._pInt処理中Index
                    Exit For
                End If
            Next
            Return
        Else
            If 0 <= Me.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex Then
                MsgBox("これ以上移動できません")
            Else
                MsgBox("行を選択して下さい。")
            End If
        End If

    End Sub
#End Region

End Class

'
' 小規模多機能は、通い・泊り・訪問（訪問介護・訪問看護）に分かれる
'
' 利用者ビュー ----------------------------------------
'
Imports Microsoft.VisualBasic.Interaction

''' <summary>
''' Draws one day of schedules as a grid: a name column with one row per user, and a 24-hour strip
''' where each schedule is a 3D button placed by its minutes from the view start hour of 対象日. A
''' caller may first call s_set選択_サービス種類 and then assigns Items. The setter clears the selection,
''' resets the scroll bar when the user count changes, and reorders every user's schedule list, so
''' later entries paint on top. Paint and mouse code share one row mapping, VScrollBar1.Value plus
''' Fix(Y / mTimeHeight), and one minute-to-pixel factor. Double-click events report the selection.
''' </summary>
Public Class Myビュー_日常業務デイ
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Row data for one user: the flags pick the name cell's colors, the contact fields feed the
    ''' name tooltip, and スケジュール_リスト holds the bars for that row in drawing order.
    ''' </summary>
    Public Class Myビュー_日常業務デイ_Data
        Public FK_Riyosya As String
        Public 氏名 As String
        Public Is予防 As Boolean
        Public Is他事業所 As Boolean

        Public 利用者_電話 As String
        Public 利用者_携帯 As String

        Public 担当者_氏名 As String
        Public 担当者_電話 As String
        Public 担当者_携帯 As String

        Public 居宅介護支援事業所名 As String  '介護保険時は、連絡先のかわり

        Public 連絡先_関係 As String
        Public 連絡先_電話 As String
        Public 連絡先_携帯 As String

        Public 主治医_氏名 As String
        Public 主治医_電話 As String
        Public 主治医_携帯 As String

        ' スケジュール・繰り返し ----------------
        Public スケジュール_リスト As List(Of c月間DB_データ)
        ''' <summary>
        ''' Paints the name cell light blue, and it is checked before Isスケジュールなし, so the blue wins
        ''' when both are set.
        ''' </summary>
        Public Is前泊スケジュールあり As Boolean
        ''' <summary>
        ''' In this file only ToString reads this flag.
        ''' </summary>
        Public Is宿泊スケジュールあり As Boolean
        ''' <summary>
        ''' Paints the name cell gray unless Is前泊スケジュールあり is also set; Is他事業所 then overrides either
        ''' background.
        ''' </summary>
        Public Isスケジュールなし As Boolean
        '' -----------------------------------------------------------------------------------
        Public Overloads Function ToString() As String
            Dim s As String = ""
            s &= 氏名 & "(" & FK_Riyosya & ")"
            s &= " 件数："
            If スケジュール_リスト Is Nothing Then
                s &= " 0"
            Else
                s &= " " & スケジュール_リスト.Count
            End If
            s &= " 件"
            '
            s &= " "
            If Is前泊スケジュールあり Then s &= "【前泊】"
            If Is宿泊スケジュールあり Then s &= "【宿泊】"
            If Isスケジュールなし Then s &= "【ス無】"

            Return s
        End Function

        ''' <summary>
        ''' Copies every public field by reflection, which copies the list reference too, then swaps
        ''' in a new list holding the same c月間DB_データ objects. Reordering the copy's list leaves the
        ''' original's order alone, but changes to a shared element show through both. A Nothing
        ''' list becomes an empty one.
        ''' </summary>
        Public Function Clone() As Myビュー_日常業務デイ_Data
            Dim mItem As New Myビュー_日常業務デイ_Data
            Dim Field As System.Reflection.FieldInfo
            For Each Field In GetType(Myビュー_日常業務デイ_Data).GetFields
                Field.SetValue(mItem, Field.GetValue(Me))
            Next

            'スケジュール・繰り返し リストが共通しないように、新しいリストにする
            mItem.スケジュール_リスト = New List(Of c月間DB_データ)
            If Me.スケジュール_リスト IsNot Nothing Then
                For Each mi As c月間DB_データ In Me.スケジュール_リスト
                    mItem.スケジュール_リスト.Add(mi)
                Next
            End If
            Return mItem
        End Function
    End Class
    ''' <summary>
    ''' Orders schedules by the text "start-end" built with 西暦YMDHM and compared as strings, with
    ''' Nothing before any value. Type 5 gets a fixed key with year 2999, which pushes it behind
    ''' ordinary dates and makes all type-5 entries tie.
    ''' </summary>
    Public Class cソート_スケジュール_時間順
        Implements IComparer(Of c月間DB_データ)

        Public Function Compare(ByVal x As c月間DB_データ, _
                                ByVal y As c月間DB_データ) As Integer _
            Implements IComparer(Of c月間DB_データ).Compare

            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            Else
                Dim mStrX As String = fc.d日付関係.西暦YMDHM(x.サービス開始日時) & "-" & fc.d日付関係.西暦YMDHM(x.サービス終了日時)
                If 5 = x.Intサービス種類 Then
                    mStrX = "2999-12-31 00:00:00-2999-12-31 00:00:00"
                End If
                '
                Dim mStrY As String = fc.d日付関係.西暦YMDHM(y.サービス開始日時) & "-" & fc.d日付関係.西暦YMDHM(y.サービス終了日時)
                If 5 = y.Intサービス種類 Then
                    mStrY = "2999-12-31 00:00:00-2999-12-31 00:00:00"
                End If

                If mStrX < mStrY Then
                    Return -1
                ElseIf mStrX > mStrY Then
                    Return 1
                Else
                    Return 0
                End If
            End If
        End Function

    End Class
    ''' <summary>
    ''' Stores the service type that the next Items assignment moves to the end of every user's
    ''' list, which draws it on top. The setter resets it to 0 after that one use, so call this
    ''' before each assignment that needs it.
    ''' </summary>
    Public Sub s_set選択_サービス種類(ByVal iサービス種類 As Integer)
        m選択_サービス種類 = iサービス種類
    End Sub
    ''' <summary>
    ''' Reorders each user's schedule list in place. Paint follows list order, so background entries
    ''' go first and overlapped ones later. The walk uses mIdx, and whenever an entry moves, mIdx
    ''' jumps back and the walk repeats. A type 5 goes to [0], a type 9 spanning 対象日 goes right
    ''' after it, and a small-multifunction stay goes to the front. An entry that passes the
    ''' containment test against a later entry is moved to the end.
    ''' </summary>
    Private Sub s_Sort時間重なり_サービス種類_スケジュール_リスト(ByVal iサービス種類 As Integer, ByVal ioリスト As List(Of Myビュー_日常業務デイ_Data))

        For Each mD As Myビュー_日常業務デイ_Data In ioリスト
            Dim mCount As Integer = 0
            Dim mIdx As Integer = 0
            ' Each item's スケジュール_リスト must be non-Nothing here, since Count is read without a
            ' check. Because the bound is Count − 1, an entry is examined only while another entry
            ' follows it.
            While mIdx < mD.スケジュール_リスト.Count - 1
                mCount += 1
                ' Each move sends mIdx backwards, and two entries can keep displacing each other.
                ' The counter caps the work per user at 1000 steps, reports through fc._Assert and
                ' leaves the list as it stands.
                If 1000 < mCount Then
                    fc._Assert(False, "デイスケジュール: " & mCount & " 回ループしたので強制終了")
                    Exit While
                End If


                ' Example, assuming A overlaps nothing: in [A, S(5), B], A is examined at 0. S at
                ' 1 is moved to the front, giving [S, A, B], and mIdx becomes 1 so A is examined
                ' again. The walk ends when mIdx reaches Count − 1 = 2.
                If 5 = mD.スケジュール_リスト(mIdx).Intサービス種類 Then
                    '
                    '-----------------------------------------
                    'サービス種類=5 → ソートして、先頭に１つだけにする
                    '                 なぜなら、宿泊(5)と宿泊外泊（9）は、別人の人だから
                    '-----------------------------------------
                    '
                    If 0 < mIdx Then
                        Dim mSyuku As c月間DB_データ = mD.スケジュール_リスト(mIdx)
                        '※↑ コピーしないと、Remove後 Collectionに戻る !!
                        mD.スケジュール_リスト.Remove(mSyuku)
                        mD.スケジュール_リスト.Insert(0, mSyuku)
                        mIdx = 1        'やり直し
                    Else
                        mIdx += 1
                    End If

                ElseIf 9 = mD.スケジュール_リスト(mIdx).Intサービス種類 AndAlso _
                       mD.スケジュール_リスト(mIdx).サービス開始日時 < 対象日 AndAlso _
                       対象日 < mD.スケジュール_リスト(mIdx).サービス終了日時 Then
                    '宿泊外泊（9）にはじめて出てきたときだけ、描画する
                    If 0 < mIdx Then
                        ' Only a type-9 entry that starts before 対象日 and ends after it is moved
                        ' here; one starting on or after 対象日 falls through to the later branches.
                        Dim mSyukuHakujin As c月間DB_データ = mD.スケジュール_リスト(mIdx)
                        '※↑ コピーしないと、Remove後 Collectionに戻る !!
                        mD.スケジュール_リスト.Remove(mSyukuHakujin)
                        If 5 = mD.スケジュール_リスト(0).Intサービス種類 Then
                            '宿泊(5)があった場合は、その次に入れる
                            mD.スケジュール_リスト.Insert(1, mSyukuHakujin)
                            mIdx = 2 　　'やり直し
                        Else
                            '宿泊(5)がなかった場合は、先頭に入れる
                            mD.スケジュール_リスト.Insert(0, mSyukuHakujin)
                            mIdx = 1        'やり直し
                        End If
                    Else
                        mIdx += 1
                    End If

                ElseIf mD.スケジュール_リスト(mIdx).Is小規模多機能_宿泊スケジュール Then
                    '小規模・宿泊があった
                    '------------------
                    '[0]へ持ってくる
                    '------------------
                    If 0 < mIdx AndAlso Not mD.スケジュール_リスト(mIdx - 1).Is小規模多機能_宿泊スケジュール Then
                        ' An entry directly after another stay entry is left in place, so a run
                        ' already at the front is not shuffled again; an isolated one is pulled to
                        ' [0].
                        Dim mSyukuHakujin As c月間DB_データ = mD.スケジュール_リスト(mIdx)
                        '※↑ コピーしないと、Remove後 Collectionに戻る !!
                        mD.スケジュール_リスト.Remove(mSyukuHakujin)
                        mD.スケジュール_リスト.Insert(0, mSyukuHakujin)
                        mIdx = 1        'やり直し
                    Else
                        mIdx += 1
                    End If

                Else

                    ' Holds the current entry when it must be drawn later. For each later entry
                    ' mIdx2, the containment helper gets the later entry's period first and the
                    ' current one's second. If the two periods differ and the test passes, the
                    ' current entry is marked at once.
                    Dim m重なりスケジュール As c月間DB_データ = Nothing

                    '同じ時間帯が無いか
                    For mIdx2 As Integer = mIdx + 1 To mD.スケジュール_リスト.Count - 1
                        If fc.d日付関係.Is期間の中に完全に含まれる_本当に完全に含まれている(mD.スケジュール_リスト(mIdx2).サービス開始日時, _
                                                                                                 mD.スケジュール_リスト(mIdx2).サービス終了日時, _
                                                                                                 mD.スケジュール_リスト(mIdx).サービス開始日時, _
                                                                                                 mD.スケジュール_リスト(mIdx).サービス終了日時) Then
                            ' With identical start and end, a current entry of type 6–9 stays put.
                            ' Otherwise it is marked when the later entry is type 6–9 or has a
                            ' higher type number. Example: [11, 15] with equal times marks 11 and
                            ' gives [15, 11]; on the restart 15 < 11 fails, so the order settles.
                            If (mD.スケジュール_リスト(mIdx).サービス開始日時 = mD.スケジュール_リスト(mIdx2).サービス開始日時 AndAlso _
                                mD.スケジュール_リスト(mIdx).サービス終了日時 = mD.スケジュール_リスト(mIdx2).サービス終了日時) Then
                                If (6 <= mD.スケジュール_リスト(mIdx).Intサービス種類 AndAlso mD.スケジュール_リスト(mIdx).Intサービス種類 <= 9) Then
                                    Continue For    'OK
                                ElseIf (6 <= mD.スケジュール_リスト(mIdx2).Intサービス種類 AndAlso mD.スケジュール_リスト(mIdx2).Intサービス種類 <= 9) OrElse _
                                       (mD.スケジュール_リスト(mIdx).Intサービス種類 < mD.スケジュール_リスト(mIdx2).Intサービス種類) Then
                                    m重なりスケジュール = mD.スケジュール_リスト(mIdx)
                                    Exit For
                                End If
                            Else
                                m重なりスケジュール = mD.スケジュール_リスト(mIdx)
                                Exit For
                            End If
                        End If
                    Next

                    ' Moving the marked entry to the end shifts every index after mIdx, so the
                    ' walk restarts from 0.
                    If m重なりスケジュール IsNot Nothing Then
                        mD.スケジュール_リスト.Remove(m重なりスケジュール)
                        mD.スケジュール_リスト.Add(m重なりスケジュール)
                        mIdx = 0
                    Else
                        mIdx += 1
                    End If
                End If
            End While

            If 0 < iサービス種類 Then
                '--------------------------------------------
                '選択されたスケジュールが、描画最優先になる
                '--------------------------------------------
                Dim mリスト As New List(Of c月間DB_データ)
                ' Matching entries are gathered first because a List cannot be changed while a For
                ' Each runs over it.
                For Each mItem As c月間DB_データ In mD.スケジュール_リスト
                    If iサービス種類 = mItem.Intサービス種類 Then
                        mリスト.Add(mItem)
                    End If
                Next
                '
                For Each mItem As c月間DB_データ In mリスト
                    mD.スケジュール_リスト.Remove(mItem)
                    mD.スケジュール_リスト.Add(mItem)
                Next
            End If
        Next

    End Sub
    '
    Public Event _My氏名DoubleClick(ByVal sender As Myビュー_日常業務デイ, ByVal SelectedFK_利用者 As String)
    ''' <summary>
    ''' Raised by a double-click on an empty part of the schedule strip. The user key is "" for a
    ''' row with no user, and the time is rounded down to a 15-minute step.
    ''' </summary>
    Public Event _My背景DoubleClick(ByVal sender As Myビュー_日常業務デイ, ByVal SelectedFK_利用者 As String, ByVal Click時刻 As Date)
    ''' <summary>
    ''' Raised with the first entry of the current hit list when a double-click lands while a bar is
    ''' selected.
    ''' </summary>
    Public Event _MyスケジュールDoubleClick(ByVal sender As Myビュー_日常業務デイ, ByVal Selected月間スケジュール As c月間DB_データ)
    '
    Private m選択_サービス種類 As Integer
    '
    Private mItems As List(Of Myビュー_日常業務デイ_Data)
    ''' <summary>
    ''' The day shown. Every time-to-pixel conversion and the click time start from this date at
    ''' mビュー_開始時間. Outside the designer the constructor sets it to today.
    ''' </summary>
    Public 対象日 As Date
    ''' <summary>
    ''' The hour at the left edge. Nothing in this control changes it from 0, and the ruler, bar
    ''' positions and time marker all read it.
    ''' </summary>
    Private mビュー_開始時間 As Integer = 0
    ''' <summary>
    ''' Pixels per hour column: 24 columns × 28 gives 672 pixels for a full day.
    ''' </summary>
    Private mTimeWidth As Integer = 28
    ''' <summary>
    ''' Row height shared by the name column and the schedule strip; every hit test divides Y by it.
    ''' </summary>
    Private mTimeHeight As Integer = 17
    '
    Public Property Items() As List(Of Myビュー_日常業務デイ_Data)
        Get
            ' May return Nothing until a list is first assigned outside design mode.
            Return mItems
        End Get
        Set(ByVal value As List(Of Myビュー_日常業務デイ_Data))
            If fc._Isデザインモード() Then
                Exit Property
            End If
            If mItems Is Nothing Then
                mItems = New List(Of Myビュー_日常業務デイ_Data)
            End If
            ' An assigned Nothing leaves the previous list in place. mItems was created empty just
            ' above so that Count can be compared below.
            If value Is Nothing Then
                Exit Property
            End If

            'スケジュールをクリア
            Click利用者 = ""
            ' A new list drops any selected user and bar, since the old indexes no longer apply.
            ' The setter itself triggers no repaint.
            mSelectedスケジュール_リスト.Clear()

            '利用者数が変わる場合は、クリア
            If value.Count <> mItems.Count Then
                mItems = New List(Of Myビュー_日常業務デイ_Data) '念のため
                ' Example: with 30 users, Maximum becomes 29 and LargeChange 27, so the bar is
                ' enabled and the top row can run from 0 to 3. With 20 users, Maximum is 19 and
                ' the bar is disabled. The bar is reset only when the user count changes.
                With Me.VScrollBar1
                    .Value = 0
                    .LargeChange = m表示利用者数
                    .Maximum = Math.Max(.Minimum, value.Count - 1)
                    .Enabled = (.LargeChange <= .Maximum)
                End With
            End If

            ' The caller's list is kept, not copied, so the sort below reorders the caller's own
            ' schedule lists.
            mItems = value

            '-------------------------------------------------------------
            ' Sort　時間重なり　サービス種類　スケジュール　リスト
            '-------------------------------------------------------------
            s_Sort時間重なり_サービス種類_スケジュール_リスト(m選択_サービス種類, mItems)
            'ソート完了
            m選択_サービス種類 = 0
            '-------------------------------------------------------------
        End Set
    End Property
    Public ReadOnly Property _Myビュー開始時間() As Integer
        Get
            Return mビュー_開始時間
        End Get
    End Property
    ''' <summary>
    ''' Hit list from the last click on the schedule strip, topmost bar first; only element 0 counts
    ''' as the selection.
    ''' </summary>
    Private mSelectedスケジュール_リスト As New List(Of c月間DB_データ)
    ''' <summary>
    ''' Setting stores the value as a one-entry list. Setting Nothing therefore leaves Count at 1,
    ''' and Get returns Nothing.
    ''' </summary>
    Public Property Clickスケジュール() As c月間DB_データ
        Get
            If 0 = mSelectedスケジュール_リスト.Count Then
                Return Nothing
            Else
                Return mSelectedスケジュール_リスト(0)
            End If
        End Get

        Set(ByVal value As c月間DB_データ)
            mSelectedスケジュール_リスト.Clear()
            mSelectedスケジュール_リスト.Add(value)
        End Set
    End Property
    Private mSelected利用者 As String
    ''' <summary>
    ''' Shares mSelected利用者 with the name column; a name double-click raises its event only when
    ''' this is not "".
    ''' </summary>
    Public Property Click利用者() As String
        Get
            Return mSelected利用者
        End Get
        Set(ByVal value As String)
            mSelected利用者 = value
        End Set
    End Property

    Private Sub Myビュー_日常業務デイ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Default property, so Me(性別) reads it. Outside the designer it is black for every 性別.
    ''' </summary>
    Default ReadOnly Property Color部屋文字色(ByVal 性別 As en.部屋情報_性別) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Return Color.Black
        End Get
    End Property
    ''' <summary>
    ''' Reads an "R,G,B" text from section V4空床管理 of color.ini, under a key ending in the enum name.
    ''' An empty result falls back to a fixed triple, and the given transparency is applied. The
    ''' designer always gets white.
    ''' </summary>
    ReadOnly Property Color部屋表面色(ByVal 性別 As en.部屋情報_性別, Optional ByVal 透明度 As en.定義_透明度 = en.定義_透明度.不透明) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Dim mstr As String = PropIni.GetString("V4空床管理", "部屋表面色_" & 性別.ToString, "color.ini")
            If "" = mstr Then
                mstr = "164,203,247"
            End If
            Return PropIni.ToRGB(mstr, 透明度)
        End Get
    End Property

    ''' <summary>
    ''' Same lookup as Color部屋表面色, with its own key prefix and default.
    ''' </summary>
    ReadOnly Property Color部屋明影色(ByVal 性別 As en.部屋情報_性別, Optional ByVal 透明度 As en.定義_透明度 = en.定義_透明度.不透明) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Dim mstr As String = PropIni.GetString("V4空床管理", "部屋明影色_" & 性別.ToString, "color.ini")
            If "" = mstr Then
                mstr = "205,253,255"
            End If
            Return PropIni.ToRGB(mstr, 透明度)
        End Get
    End Property


    ''' <summary>
    ''' Same lookup again for the dark shade, with its own key prefix and default.
    ''' </summary>
    ReadOnly Property Color部屋暗影色(ByVal 性別 As en.部屋情報_性別, Optional ByVal 透明度 As en.定義_透明度 = en.定義_透明度.不透明) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            End If

            Dim mstr As String = PropIni.GetString("V4空床管理", "部屋暗影色_" & 性別.ToString, "color.ini")
            If "" = mstr Then
                mstr = "123,152,185"
            End If
            Return PropIni.ToRGB(mstr, 透明度)
        End Get
    End Property
    ''' <summary>
    ''' Visible row count for both picture boxes; rows past Items.Count are drawn without a user.
    ''' </summary>
    Private m表示利用者数 As Integer = 27

    ''' <summary>
    ''' Until Items first changes the user count, the scroll bar uses half a page as LargeChange:
    ''' Fix(27 / 2) = 13. After that it uses a full page.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        With Me.VScrollBar1
            .Value = 0
            .Minimum = 0
            .LargeChange = Fix(m表示利用者数 / 2)
            .SmallChange = 1
            .Enabled = False
        End With
        ' Pixels per minute, fixed from the strip's width at construction: a 672-pixel strip gives
        ' 672 / 1440 ≈ 0.467. Later width changes do not update it here.
        m1分当りのドット数 = Me.picスケジュール1.Width / 1440

        ' Exiting here in the designer leaves 対象日 at its default Date.
        If fc._Isデザインモード() Then Exit Sub

        対象日 = fc.d日付関係.当日()
    End Sub
    Dim m1分当りのドット数 As Double
    '
    '---------------
    ' ゲージ
    '---------------
    Private Sub picゲージ_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picゲージ.Paint
        ' 枠
        With e.Graphics
            ' Labels every second hour from mIdx 0 to 24 and underlines each of the 24 hours.
            ' Hours wrap past 23, so with start hour 0 the last label, at mIdx 24, reads 0. X
            ' positions are offset by picスケジュール1.Left so the ruler lines up with the grid columns.
            Dim mX As Integer = 0
            For mIdx As Integer = 0 To 24
                Dim mTime As Integer = mIdx + mビュー_開始時間
                If mTime > 23 Then
                    mTime -= 24
                End If

                mX = Me.picスケジュール1.Left + mIdx * mTimeWidth

                If 0 = (mIdx Mod 2) Then
                    fc.gグラフィック関係.draw文字列(e.Graphics, mX - 5, 4, CStr(mTime), Color.Black)
                End If
                '
                If 24 = mIdx Then
                    ' The pass at mIdx 24 only draws the closing label; there is no 25th hour
                    ' segment.
                    Exit For
                End If

                ' Underline colors by hour: 6–8 and 18–22 green, 8–18 yellow, all others blue. For
                ' example, hour 7 is green, 12 yellow and 23 blue.
                Dim mColor As Color = Color.Blue
                If 6 <= mTime AndAlso mTime < 8 Then
                    mColor = Color.FromArgb(126, 255, 129)
                ElseIf 18 <= mTime AndAlso mTime < 22 Then
                    mColor = Color.FromArgb(126, 255, 129)
                ElseIf 8 <= mTime AndAlso mTime < 18 Then
                    mColor = Color.Yellow
                End If

                fc.gグラフィック関係.draw直線(e.Graphics, mX, 16, mX + mTimeWidth - 1, 16, mColor, 1)
            Next
        End With
    End Sub

    Private Sub pic氏名1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic氏名1.MouseDoubleClick
        ' VB treats Nothing and "" as equal in this comparison, so no event is raised before any
        ' name has been clicked.
        If "" <> mSelected利用者 Then

            RaiseEvent _My氏名DoubleClick(Me, mSelected利用者)

        End If
    End Sub

    Private Sub pic氏名1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic氏名1.MouseDown

        '利用者の位置をセットする
        Dim mIdx As Integer
        Dim iRow As Integer '氏名ビューの位置
        ' Example: Y = 40 gives row Fix(40 / 17) = 2, and with the scroll bar at 3 the user index
        ' is 5.
        iRow = Fix(e.Y / mTimeHeight)
        mIdx = VScrollBar1.Value + iRow 'スクロールバーの位置＋現在示している位置

        ' Picking a name clears any bar selection and repaints the strip, so only one kind of
        ' selection is shown at a time.
        mSelectedスケジュール_リスト.Clear()
        Me.picスケジュール1.Refresh()

        mSelected利用者 = ""
        If iRow < mItems.Count Then
            mSelected利用者 = Items(mIdx).FK_Riyosya
            ' Publishes the chosen key through the shared mFirstCare_共通情報 object.
            mFirstCare_共通情報.Selected利用者Key = mSelected利用者
        End If
        ' The repaint draws the blue frame around the row whose key matches mSelected利用者. If the
        ' click fell below the last user, the frame is removed.
        Me.pic氏名1.Refresh()
    End Sub

    Private Sub pic氏名1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic氏名1.MouseLeave
        ToolTip1.Hide(Me.pic氏名1)
    End Sub
    '
    Private m氏名ToolTipX As Integer = 0
    Private m氏名ToolTipY As Integer = 0
    '
    Private Sub pic氏名1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic氏名1.MouseMove


        Dim mIdx As Integer

        Dim iRow As Integer '氏名ビューの位置
        iRow = Fix(e.Y / mTimeHeight)
        mIdx = VScrollBar1.Value + iRow 'スクロールバーの位置＋現在示している位置


        If iRow >= mItems.Count Then
            ToolTip1.Hide(Me.pic氏名1)
            Exit Sub
        End If
        Me.pic氏名1.Focus()

        '--------------------------------------------
        If e.X <> m氏名ToolTipX OrElse e.Y <> m氏名ToolTipY Then
            ' The tooltip is rebuilt only when the pointer position differs from the last one
            ' used, so repeated events at the same spot leave the shown text alone.
            m氏名ToolTipX = e.X
            m氏名ToolTipY = e.Y
        Else
            Exit Sub
        End If
        '------------------------------------

        Dim mStr As String
        mStr = ""

        With mItems(mIdx)

            Dim R As String = "連絡先"
            If "" <> .連絡先_関係 Then
                R = "<" & .連絡先_関係 & ">"
            End If

            ' Each phone falls back to the mobile number when the landline is "". The contact
            ' label becomes the relation in angle brackets when one is set.
            mStr += "利用者TEL：" & CStr(IIf("" = .利用者_電話, .利用者_携帯, .利用者_電話)) & " " & R & "TEL：" & CStr(IIf("" = .連絡先_電話, .連絡先_携帯, .連絡先_電話))

            '●居宅名→ToolTip
            Dim mToolTip居宅介護支援事業所 As String = ""
            ' In service-provision mode, the support office name is put in front of the
            ' care-manager line.
            If fc.Isサービス提供モード Then
                mToolTip居宅介護支援事業所 = "居宅介護支援事業所名：" & .居宅介護支援事業所名 & " "
            End If
            mStr += vbCr & mToolTip居宅介護支援事業所 & "担当ケアマネ：" & .担当者_氏名 & " 携帯TEL：" & .担当者_携帯
            mStr += vbCr & "主治医：" & .主治医_氏名 & " TEL：" & CStr(IIf("" = .主治医_電話, .主治医_携帯, .主治医_電話))
        End With

        Me.ToolTip1.Show(mStr, Me.pic氏名1, e.X + 5, e.Y + 10)

    End Sub

    Private Sub pic氏名1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic氏名1.Paint

        If fc._Isデザインモード() Then Exit Sub

        With e.Graphics
            ' A new font is created for each paint and disposed after the loop.
            Dim mFont氏名 As New Font("ＭＳ ゴシック", 9.0!, FontStyle.Regular)

            Dim data As New xData.g3D_Data

            ' All 27 rows are drawn, even past the last user. Background precedence is white, then
            ' light blue for 前泊 or gray for なし, and 他事業所 replaces either of those.
            For mIdxDisp As Integer = 0 To m表示利用者数 - 1
                Dim mIdx As Integer = VScrollBar1.Value + mIdxDisp

                data = New xData.g3D_Data()
                data.Isグラデーション = False
                data.表面色 = Color.White

                If 0 <= mIdx AndAlso mIdx < Items.Count Then
                    If Items(mIdx) IsNot Nothing Then
                        If Items(mIdx).Is前泊スケジュールあり Then
                            ' 前泊スケジュールあり
                            data.表面色 = Color.FromArgb(214, 232, 252)

                        ElseIf Items(mIdx).Isスケジュールなし Then
                            ' スケジュールなし
                            data.表面色 = Color.FromArgb(232, 232, 232)
                        End If
                    End If
                End If
                data.明影色 = Color.FromArgb(244, 248, 251)
                data.暗影色 = Color.FromArgb(155, 155, 155)

                data.文字フォント = mFont氏名
                data.文字色 = Color.Black '.BackColor
                data.文字表示位置 = en.表示位置.左寄せ

                If fc._Isデザインモード() Then
                    'デザインモードのときのみ
                    data.文字列 = (mIdxDisp + 1) & "人目"
                Else
                    If mIdx < Items.Count Then

                        '介護予防の文字色チェック
                        If Items(mIdx).Is予防 Then
                            data.文字色 = PropIni.Get介護予防_文字色()
                        End If

                        '他事業所→赤ぽい色
                        If Items(mIdx).Is他事業所 Then
                            data.表面色 = PropIni.Get他事業所_背景色()   '赤ぽい色（デフォルト）
                        End If

                        data.文字列 = Items(mIdx).氏名
                    End If

                End If


                fc.gグラフィック関係.draw3Dボタン(e.Graphics, 0, mIdxDisp * mTimeHeight, Me.pic氏名1.Width + 1, mIdxDisp * mTimeHeight + mTimeHeight - 1, data)

                If Not fc._Isデザインモード() Then
                    ' The blue frame marks the row whose key equals mSelected利用者.
                    If mIdx < Items.Count AndAlso Items(mIdx).FK_Riyosya = mSelected利用者 Then
                        fc.gグラフィック関係.draw四角形(e.Graphics, 1, mIdxDisp * mTimeHeight, Me.pic氏名1.Width - 1, mIdxDisp * mTimeHeight + mTimeHeight - 1 - 1, Color.Blue, 1)
                    End If
                End If
            Next

            mFont氏名.Dispose()
        End With

    End Sub
    '
    '------------------------
    Private Sub picスケジュール1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDoubleClick
        '
        If mSelectedスケジュール_リスト.Count > 0 Then

            ' A double-click is preceded by a MouseDown, which has already filled the hit list, so
            ' a bar under the pointer wins over the background event.
            RaiseEvent _MyスケジュールDoubleClick(Me, mSelectedスケジュール_リスト(0))

            Exit Sub
        End If

        '利用者の位置をセットする
        Dim mIdx As Integer
        Dim iRow As Integer '氏名ビューの位置
        iRow = Fix(e.Y / mTimeHeight)
        mIdx = Me.VScrollBar1.Value + iRow 'スクロールバーの位置＋現在示している位置

        Dim mFK_Riyosya As String = ""
        If 0 <= mIdx AndAlso mIdx < mItems.Count Then
            mFK_Riyosya = Items(mIdx).FK_Riyosya
        End If

        Dim m開始 As Date = CDate(fc.d日付関係.西暦YMD(対象日) & " " & mビュー_開始時間 & ":0:0")
        ' Example: at 0.467 pixels per minute, X = 100 is about 214 minutes. Fix(214.3 / 15) = 14
        ' steps, or 210 minutes, so with start hour 0 the click time is 03:30 on 対象日.
        Dim m左端からの時間分 As Integer = Fix((e.X / m1分当りのドット数 + 0) / 15) * 15
        Dim mClick時刻 As DateTime
        mClick時刻 = DateAdd(DateInterval.Minute, m左端からの時間分, m開始)

        RaiseEvent _My背景DoubleClick(Me, mFK_Riyosya, mClick時刻)
    End Sub

    Private Sub picスケジュール1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picスケジュール1.MouseLeave
        ToolTip1.Hide(Me.picスケジュール1)
    End Sub

    Private Sub picスケジュール1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDown
        ' Clicking the strip drops the name selection. The hit list becomes the selection, and the
        ' first hit's user key is published.
        mSelected利用者 = ""
        Me.pic氏名1.Refresh()

        mSelectedスケジュール_リスト = findスケジュール_リスト(e.X, e.Y)
        If 0 < mSelectedスケジュール_リスト.Count Then
            mFirstCare_共通情報.Selected利用者Key = mSelectedスケジュール_リスト(0).FK_利用者
        End If
        Me.picスケジュール1.Refresh()


        '利用者を指定する必要があるよう
    End Sub

    Private mスケジュールToolTipX As Integer = 0
    Private mスケジュールToolTipY As Integer = 0
    Private Sub picスケジュール1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseMove

        '利用者の位置をセットする
        Dim mIdx As Integer
        Dim iRow As Integer '氏名ビューの位置
        iRow = Fix(e.Y / mTimeHeight)
        mIdx = VScrollBar1.Value + iRow 'スクロールバーの位置＋現在示している位置

        If iRow >= mItems.Count Then
            ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If
        Me.picスケジュール1.Focus()
        '
        Dim mList As List(Of c月間DB_データ) = findスケジュール_リスト(e.X, e.Y)
        If 0 = mList.Count Then
            ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If
        '
        '--------------------------------------------
        If e.X <> mスケジュールToolTipX OrElse e.Y <> mスケジュールToolTipY Then
            mスケジュールToolTipX = e.X
            mスケジュールToolTipY = e.Y
        Else
            Exit Sub
        End If
        '------------------------------------

        Dim mStr As String = ""
        For Each mスケジュール As c月間DB_データ In mList
            With mスケジュール  '月間DB_データ
                '
                If "" <> mStr Then mStr &= vbCr & "--------------------------------------------------------------------------" & vbCr
                '

                If .Is居住スケジュール Then
                    '
                    '宿泊中
                    '
                    Dim m利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                    ' Missing phone numbers are shown as （なし）.
                    Dim m利用者EMPTY As String = m利用者情報.TEL_keitai
                    If "" = m利用者EMPTY Then
                        m利用者EMPTY = "（なし）"
                    End If
                    Dim m電話1EMPTY As String = m利用者情報.TEL
                    If "" = m電話1EMPTY Then
                        m電話1EMPTY = "（なし）"
                    End If
                    '
                    If 6 = fc.ToInt(mスケジュール.対象_サービス種類, False) Then
                        mStr &= "          " & fc.d日付関係.時間HM(mスケジュール.サービス開始日時, False) & " ～ " & fc.d日付関係.時間HM(mスケジュール.サービス終了日時, False) & " （面会） " & mスケジュール.対象_サービスコード名称 & vbCr & "　　　　携帯TEL：" & m利用者EMPTY
                    ElseIf 7 = fc.ToInt(mスケジュール.対象_サービス種類, False) Then
                        mStr &= "          " & fc.d日付関係.時間HM(mスケジュール.サービス開始日時, False) & " ～ " & fc.d日付関係.時間HM(mスケジュール.サービス終了日時, False) & " （受診） " & mスケジュール.対象_サービスコード名称 & vbCr & "　　　　携帯TEL：" & m利用者EMPTY
                    ElseIf 8 = fc.ToInt(mスケジュール.対象_サービス種類, False) Then
                        mStr &= "          " & fc.d日付関係.時間HM(mスケジュール.サービス開始日時, False) & " ～ " & fc.d日付関係.時間HM(mスケジュール.サービス終了日時, False) & " （外出） " & mスケジュール.対象_サービスコード名称 & vbCr & "　　　　携帯TEL：" & m利用者EMPTY
                    ElseIf 9 = fc.ToInt(mスケジュール.対象_サービス種類, False) Then
                        mStr &= "          " & fc.d日付関係.和暦MM月DD日_曜日空白HH_colon_MM(mスケジュール.サービス開始日時) & " ～ " & fc.d日付関係.和暦MM月DD日_曜日空白HH_colon_MM(mスケジュール.サービス終了日時) & " （外泊） " & mスケジュール.対象_サービスコード名称 & vbCr & "　　　　携帯TEL：" & m利用者EMPTY
                    Else
                        mStr &= "【在室中】" & mスケジュール.対象_サービスコード名称 & vbCr & "　　　　携帯TEL：" & m利用者EMPTY & " TEL：" & m電話1EMPTY
                    End If
                Else

                    Dim mFlg小規模宿泊 As Boolean = False
                    ' With small-multifunction authorization, types 73, 75 and 77 show the short
                    ' type name plus a sub-kind: 1 通い; 2 訪問, or 訪問介護 under 複合型 authorization; 6
                    ' 訪問看護; 3 宿泊. Other sub-kinds add nothing inside the brackets.
                    If fc.Is小規模多機能版_認証済み AndAlso _
                       (73 = .Intサービス種類 OrElse _
                        75 = .Intサービス種類 OrElse _
                        77 = .Intサービス種類) Then
                        mStr &= "【"
                        mStr &= c請求_基本.Getサービス種類名称(fc.ToInt(.対象_サービス種類, False), en.Getサービス種類名称_オプション.短縮名)
                        Select Case fc.ToInt(.対象_7X_小規模多機能_サービス種別, False)
                            Case 1
                                mStr &= "（通い）"
                            Case 2
                                If fc.Is複合型サービス版_認証済み Then
                                    mStr &= "（訪問介護）"
                                Else
                                    mStr &= "（訪問）"
                                End If
                            Case 6
                                mStr &= "（訪問看護）"
                            Case 3
                                mFlg小規模宿泊 = True
                                mStr &= "（宿泊）"
                        End Select
                        mStr &= "】"
                    Else
                        mStr &= .getデイスケジュール表示_サービス名称()
                    End If
                    '

                    If .Is期間あり_スケジュール Then
                        ' Period schedules show a day-of-month range instead of times.
                        mStr &= fc.d日付関係.日付D_Int(.サービス開始日時) & "日" & " ～ " & fc.d日付関係.日付D_Int(.サービス終了日時) & "日" & "   "
                    Else

                        If mFlg小規模宿泊 Then
                            'これをしないと、次の宿泊があるとき２つの時間が表示されるように見えてしまう
                            '　　　 2008/08/08 11:00 ～ 2008/08/08 23:59   【課題】【会議】
                            '　　　 2008/08/09 00:00 ～ 2008/08/09 05:02   【宿泊】
                        Else
                            mStr &= fc.d日付関係.時間HM(.サービス開始日時, False) & " ～ " & fc.d日付関係.時間HM(.サービス終了日時, False) & "   "
                        End If
                    End If

                    If .Is保険外_スケジュール Then
                        '保険外の場合
                        Dim m保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.対象_99_保険外コード)
                        mStr &= .対象_99_保険外コード & " " & m保険外.課金名称
                    Else
                        '通常の場合
                        If ._医療_月間DB_データ Is Nothing Then
                            mStr &= Mid(.対象_サービス種類, 1, 2) & _
                                    .対象_サービスコード & " " & .サービスコード名称

                        Else
                            'sub_医療訪問看護は半角が取れない
                        End If
                    End If


                    '-------------------
                    '担当
                    '-------------------
                    Dim RR As String = vbCr & "    "
                    ' In service-provision mode up to two staff lines are added, each only when
                    ' the lookup returns a record with a staff code. The separator before the
                    ' second is added only when the first produced text. Otherwise the office name
                    ' and phone for the entry's type are shown.
                    Dim m利用者担当 As String = ""
                    If fc.Isサービス提供モード Then
                        Dim m職員情報 As cデータ_ログイン = Nothing
                        If "" <> .担当者_ID1 Then
                            m職員情報 = mCashManager.Get職員情報(.担当者_ID1)
                            If "" <> m職員情報.SyokuinCode Then
                                m利用者担当 &= RR & " 担当:" & m職員情報.Sei & " " & m職員情報.Mei
                                m利用者担当 &= " 携帯:" & CStr(IIf("" = m職員情報.KeitaiTel, "(なし)", m職員情報.KeitaiTel))
                            End If
                        End If
                        '
                        If "" <> .担当者_ID2 Then
                            m職員情報 = mCashManager.Get職員情報(.担当者_ID2)
                            If "" <> m職員情報.SyokuinCode Then
                                If "" <> m利用者担当 Then
                                    m利用者担当 &= RR
                                End If
                                m利用者担当 &= " 担当:" & m職員情報.Sei & " " & m職員情報.Mei
                                m利用者担当 &= " 携帯:" & CStr(IIf("" = m職員情報.KeitaiTel, "(なし)", m職員情報.KeitaiTel))
                            End If
                        End If
                        If "" <> m利用者担当 Then

                            mStr &= m利用者担当

                        End If
                    Else
                        mStr &= _
                        vbCr & _
                        "事業所名：" & .表示用_事業所名(fc.ToInt(.対象_サービス種類, False)) & _
                        " TEL：" & .表示用_事業所TEL
                    End If

                End If


            End With
        Next

        Me.ToolTip1.Show(mStr, Me.picスケジュール1, e.X + 5, e.Y + 10)

    End Sub
    ''' <summary>
    ''' Returns the bars under a point, scanning the row's list backwards so the last-painted,
    ''' topmost bar comes first. Bounds are inclusive at both ends, and period schedules span the
    ''' full width, so they match any X. In-room residence entries are held aside and returned alone
    ''' only when nothing else matched; because the scan runs backwards, the one kept is the
    ''' earliest in list order. Rows past the last user give an empty list.
    ''' </summary>
    Private Function findスケジュール_リスト(ByVal x As Integer, ByVal y As Integer) As List(Of c月間DB_データ)
        '
        Dim mList As New List(Of c月間DB_データ)
        Dim m最後に見つかった居住スケジュール As c月間DB_データ = Nothing
        '
        Dim mIdx As Integer
        Dim iRow As Integer '氏名ビューの位置
        iRow = Fix(y / mTimeHeight)
        mIdx = VScrollBar1.Value + iRow 'スクロールバーの位置＋現在示している位置
        '
        If mIdx < Items.Count Then
            For mIdxスケジュール As Integer = Items(mIdx).スケジュール_リスト.Count - 1 To 0 Step -1
                With Items(mIdx).スケジュール_リスト(mIdxスケジュール)
                    Dim mLeft As Integer = 0
                    Dim mWidth As Integer = 0
                    calc時間To座標Left_Width(.Is期間あり_スケジュール, .サービス開始日時, .サービス終了日時, mLeft, mWidth)
                    If mLeft <= x AndAlso x <= mLeft + mWidth Then
                        '"07/06/01"などが、 2007/06/02 00:00 にとれないようにする
                        If Items(mIdx).スケジュール_リスト(mIdxスケジュール).Is居住スケジュール_在室中 Then
                            m最後に見つかった居住スケジュール = Items(mIdx).スケジュール_リスト(mIdxスケジュール)
                        Else
                            mList.Add(Items(mIdx).スケジュール_リスト(mIdxスケジュール))
                        End If
                    End If
                End With
            Next
        End If

        If m最後に見つかった居住スケジュール IsNot Nothing AndAlso _
           0 = mList.Count Then
            mList.Add(m最後に見つかった居住スケジュール)

            Return mList
        Else
            Return mList
        End If
    End Function
    Private Sub picスケジュール1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picスケジュール1.Paint


        If fc._Isデザインモード() Then Exit Sub

        With e.Graphics
            Dim data As New xData.g3D_Data
            data.Isグラデーション = False
            data.表面色 = Color.FromArgb(245, 245, 245)
            data.明影色 = Color.White
            data.暗影色 = Color.FromArgb(155, 155, 155)
            ' The background is one panel. The lines below draw a light line on each row and hour
            ' boundary and a dark line one pixel above or to the left, giving each cell a 3D edge,
            ' with light dots at the corners.
            fc.gグラフィック関係.draw3D矩形(e.Graphics, 0, 0, Me.picスケジュール1.Width - 1, Me.picスケジュール1.Height - 1, data)
            ' 枠

            For mIdx As Integer = 1 To m表示利用者数 - 1
                Dim mY As Integer = mIdx * mTimeHeight
                fc.gグラフィック関係.draw直線(e.Graphics, 0, mY, Me.picスケジュール1.Width - 1 - 1, mY, data.明影色, 1)
            Next

            For mIdx As Integer = 1 To 23
                Dim mX As Integer = mIdx * mTimeWidth
                fc.gグラフィック関係.draw直線(e.Graphics, mX, 0, mX, Me.picスケジュール1.Height - 1 - 1, data.明影色, 1)
            Next

            '暗影色
            For mIdx As Integer = 1 To m表示利用者数 - 1
                Dim mY As Integer = mIdx * mTimeHeight - 1
                fc.gグラフィック関係.draw直線(e.Graphics, 0, mY, Me.picスケジュール1.Width - 1, mY, data.暗影色, 1)
            Next

            For mIdx As Integer = 1 To 23
                Dim mX As Integer = mIdx * mTimeWidth - 1
                fc.gグラフィック関係.draw直線(e.Graphics, mX, 0, mX, Me.picスケジュール1.Height - 1, data.暗影色, 1)
            Next

            For mIdy As Integer = 1 To m表示利用者数
                Dim mY As Integer = mIdy * mTimeHeight - 1
                For mIdx As Integer = 1 To 24
                    Dim mX As Integer = mIdx * mTimeWidth - 1
                    fc.gグラフィック関係.draw点(e.Graphics, mX, mY, data.明影色)
                Next
            Next
            '以上が枠

            If fc._Isデザインモード() Then
                Exit Sub
            End If

            Dim mFont氏名 As New Font("ＭＳ ゴシック", 9.0!, FontStyle.Regular)
            ' Rows past the last user get only the grid.
            For mIdxDisp As Integer = 0 To m表示利用者数 - 1
                Dim mIdx As Integer = VScrollBar1.Value + mIdxDisp

                If mIdx < Items.Count Then
                    ' Two passes per row: the first draws only in-room residence entries and the
                    ' second draws everything else, so in-room bars always lie under the others.
                    For mIdx前宿泊 As Integer = 1 To 2
                        Dim mFlg前宿泊 As Boolean = True
                        If 2 = mIdx前宿泊 Then
                            mFlg前宿泊 = False
                        End If

                        If fc.Is小規模多機能版_認証済み Then
                            '-----------------------------
                            '小規模多機能宿泊が一番上に来るようにする
                            '高速化のため数回しかsortされなくなったため
                            'sortのない高速化をする場合は外してください
                            Items(mIdx).スケジュール_リスト.Sort()
                            ' Pulls out every sub-kind 3 entry while scanning backwards and
                            ' inserts each at [0], which keeps their order. For example, [a, S1,
                            ' b, S2] collects S2 then S1, and the inserts give [S1, S2, a, b].
                            ' This runs on both passes and changes the lists in Items in place.
                            Dim m小規模多機能lst As New List(Of c月間DB_データ)
                            For mc As Integer = Items(mIdx).スケジュール_リスト.Count - 1 To 0 Step -1
                                Dim mス宿泊 As c月間DB_データ = Items(mIdx).スケジュール_リスト(mc)
                                If 3 = fc.ToInt(mス宿泊.対象_7X_小規模多機能_サービス種別, False) Then
                                    m小規模多機能lst.Add(mス宿泊)
                                    Items(mIdx).スケジュール_リスト.RemoveAt(mc)
                                End If
                            Next
                            For Each mス As c月間DB_データ In m小規模多機能lst
                                Items(mIdx).スケジュール_リスト.Insert(0, mス)

                            Next

                        End If

                        For Each mスケジュール As c月間DB_データ In Items(mIdx).スケジュール_リスト

                            If mFlg前宿泊 = True Then

                                If mスケジュール.Is居住スケジュール_在室中 = False Then
                                    Continue For
                                End If
                            Else
                                If mスケジュール.Is居住スケジュール_在室中 = True Then
                                    Continue For
                                End If
                            End If

                            Dim mLeft As Integer = 0
                            Dim mTop As Integer = 0
                            Dim mWidth As Integer = 0
                            Dim mHeight As Integer = 0

                            mTop = mIdxDisp * mTimeHeight
                            mHeight = mTimeHeight - 1
                            With mスケジュール  '月間DB_データ

                                Dim m対象_サービス種類 As Integer = fc.ToInt(.対象_サービス種類, False)

                                ' Welfare-equipment rows, the initial-addition row and the
                                ' night-visit base row are never drawn.
                                If .Is福祉用具 OrElse _
                                   .Is地域密着型_7X_初期加算行 OrElse _
                                   .Is夜間訪問_基本 Then
                                    '非表示　continue
                                    Continue For
                                End If

                                ' Under small-multifunction authorization, the sub-kind picks the
                                ' type used for the caption and colors: 1→15, 2→11, 6→13, 3→21.
                                ' Other sub-kinds keep the entry's own type.
                                If fc.Is小規模多機能版_認証済み Then
                                    '小規模多機能の場合

                                    Select Case fc.ToInt(.対象_7X_小規模多機能_サービス種別, False)
                                        Case 1
                                            m対象_サービス種類 = 15
                                        Case 2
                                            m対象_サービス種類 = 11
                                        Case 6
                                            m対象_サービス種類 = 13
                                        Case 3
                                            m対象_サービス種類 = 21
                                    End Select
                                End If

                                calc時間To座標Left_Width(.Is期間あり_スケジュール, .サービス開始日時, .サービス終了日時, mLeft, mWidth)

                                data.文字フォント = mFont氏名
                                data.文字色 = Color.FromArgb(128, 128, 128)
                                data.文字表示位置 = en.表示位置.左寄せ
                                Dim mSrc文字列 As String = mスケジュール.表示用_事業所名(m対象_サービス種類)
                                If mスケジュール.Is保険外_スケジュール Then
                                    Dim m保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(mスケジュール.対象_99_保険外コード)
                                    mSrc文字列 = m保険外.課金名称
                                End If

                                ' Shortens the caption one character at a time until it measures
                                ' narrower than the bar, but never below two characters. A long
                                ' caption on a very narrow bar therefore ends at two characters.
                                While mSrc文字列.Length > 2

                                    Dim mサイズ As Drawing.SizeF = fc.gグラフィック関係.calc文字列_高さと幅(e.Graphics, mSrc文字列, mFont氏名)
                                    If mサイズ.Width < mWidth Then
                                        Exit While
                                    End If

                                    mSrc文字列 = Mid(mSrc文字列, 1, Len(mSrc文字列) - 1)

                                End While
                                data.文字列 = mSrc文字列


                                ' Types 6–9 use the room colors with the bright and dark shades
                                ' swapped, plus fixed captions. Type 5 uses the room colors
                                ' semi-transparent under 在室. Other types take per-type colors from
                                ' PropIni, or the medical nurse colors when medical data is
                                ' attached.
                                Select Case m対象_サービス種類
                                    Case 6
                                        data.表面色 = Color部屋表面色(en.部屋情報_性別.男性, en.定義_透明度.不透明)
                                        data.明影色 = Color部屋暗影色(en.部屋情報_性別.男性, en.定義_透明度.不透明)
                                        data.暗影色 = Color部屋明影色(en.部屋情報_性別.男性, en.定義_透明度.不透明)

                                        If InStr(mスケジュール.対象_サービス種類, "不在") > 0 Then
                                            data.文字列 = "面会"
                                        ElseIf InStr(mスケジュール.対象_サービス種類, "在宅") > 0 Then
                                            data.文字列 = "面会"
                                        Else
                                            data.文字列 = "面会"
                                        End If
                                    Case 7
                                        data.表面色 = Color部屋表面色(en.部屋情報_性別.男性, en.定義_透明度.不透明)
                                        data.明影色 = Color部屋暗影色(en.部屋情報_性別.男性, en.定義_透明度.不透明)
                                        data.暗影色 = Color部屋明影色(en.部屋情報_性別.男性, en.定義_透明度.不透明)

                                        If InStr(mスケジュール.対象_サービス種類, "不在") > 0 Then
                                            data.文字列 = "受診"
                                        ElseIf InStr(mスケジュール.対象_サービス種類, "在宅") > 0 Then
                                            data.文字列 = "受診"
                                        Else
                                            data.文字列 = "受診"
                                        End If
                                    Case 8
                                        data.表面色 = Color部屋表面色(en.部屋情報_性別.男性, en.定義_透明度.不透明)
                                        data.明影色 = Color部屋暗影色(en.部屋情報_性別.男性, en.定義_透明度.不透明)
                                        data.暗影色 = Color部屋明影色(en.部屋情報_性別.男性, en.定義_透明度.不透明)

                                        If InStr(mスケジュール.対象_サービス種類, "不在") > 0 Then
                                            data.文字列 = "外出"
                                        ElseIf InStr(mスケジュール.対象_サービス種類, "在宅") > 0 Then
                                            data.文字列 = "外出"
                                        Else
                                            data.文字列 = "外出"
                                        End If
                                    Case 9
                                        data.表面色 = Color部屋表面色(en.部屋情報_性別.男性, en.定義_透明度.不透明)
                                        data.明影色 = Color部屋暗影色(en.部屋情報_性別.男性, en.定義_透明度.不透明)
                                        data.暗影色 = Color部屋明影色(en.部屋情報_性別.男性, en.定義_透明度.不透明)

                                        If InStr(mスケジュール.対象_サービス種類, "不在") > 0 Then
                                            data.文字列 = "外泊"
                                        ElseIf InStr(mスケジュール.対象_サービス種類, "在宅") > 0 Then
                                            data.文字列 = "外泊"
                                        Else
                                            data.文字列 = "外泊"
                                        End If

                                    Case 5
                                        data.表面色 = Color部屋表面色(en.部屋情報_性別.男性, en.定義_透明度.半透明)
                                        data.明影色 = Color部屋明影色(en.部屋情報_性別.男性, en.定義_透明度.半透明)
                                        data.暗影色 = Color部屋暗影色(en.部屋情報_性別.男性, en.定義_透明度.半透明)
                                        data.文字列 = "在室"
                                    Case Else

                                        If ._医療_月間DB_データ Is Nothing Then
                                            data.表面色 = PropIni.SS_FaceColor(m対象_サービス種類, en.定義_透明度.不透明, False)
                                            data.明影色 = PropIni.SS_BrightShadowColor(m対象_サービス種類, en.定義_透明度.不透明, False)
                                            data.暗影色 = PropIni.SS_DarkShadowColor(m対象_サービス種類, en.定義_透明度.不透明, False)
                                        Else
                                            data.表面色 = mAdo_Welnolio.医療訪問看護_ボタン表面色
                                            data.明影色 = mAdo_Welnolio.医療訪問看護_ボタン左上色
                                            data.暗影色 = mAdo_Welnolio.医療訪問看護_ボタン右下色
                                        End If


                                End Select
                                fc.gグラフィック関係.draw3Dボタン(e.Graphics, mLeft, mTop, mLeft + mWidth, mTop + mHeight, data)

                                ' The bar equal to the first hit of the selection gets a blue
                                ' frame.
                                If 0 < mSelectedスケジュール_リスト.Count AndAlso _
                                   mスケジュール.Equals(mSelectedスケジュール_リスト(0)) Then

                                    fc.gグラフィック関係.draw四角形(e.Graphics, mLeft + 1, mTop, (mLeft + mWidth) - 1 - 0, (mTop + mHeight) - 1, Color.Blue, 1)

                                End If
                            End With

                        Next

                    Next
                End If
            Next
            mFont氏名.Dispose()
        End With
    End Sub
    ''' <summary>
    ''' Converts a time span to a bar's left and width on the strip. A start before the view start
    ''' is clamped to it; the end is not clamped. Example at 0.467 pixels per minute with start hour
    ''' 0: 09:00–10:30 gives left CInt(540 × 0.467) = 252 and width CInt(90 × 0.467) = 42. A stay
    ''' from the previous evening to 07:00 starts at 0 with width 196. Period schedules get left 0
    ''' and the full strip width.
    ''' </summary>
    Private Sub calc時間To座標Left_Width(ByVal isKikan As Boolean, ByVal kaisiBi As DateTime, ByVal syuryoBi As DateTime, ByRef left As Integer, ByRef width As Integer)

        Dim m開始 As Date = CDate(fc.d日付関係.西暦YMD(対象日) & " " & mビュー_開始時間 & ":0:0")
        Dim dm開始 As Long
        Dim mSTART As DateTime = kaisiBi
        If mSTART < m開始 Then
            mSTART = m開始
        End If
        dm開始 = DateDiff(DateInterval.Minute, m開始, mSTART)
        If isKikan Then
            dm開始 = 0
        End If
        left = CInt(dm開始 * m1分当りのドット数)
        Dim dm幅 As Long
        Dim mSTOP As DateTime = syuryoBi
        dm幅 = DateDiff(DateInterval.Minute, mSTART, mSTOP)
        width = CInt(dm幅 * m1分当りのドット数)
        If isKikan Then
            width = Me.picスケジュール1.Width
        End If
    End Sub
    Private Sub pic時間軸_Paint(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic時間軸.Paint

        With e.Graphics
            ' The marker is a light-blue rectangle at its left edge plus a darker line at x = 2.
            fc.gグラフィック関係.draw四角形(e.Graphics, 0, 0, 1, Me.pic時間軸.Height, Color.FromArgb(136, 136, 255), 1)
            fc.gグラフィック関係.draw直線(e.Graphics, 2, 0, 2, Me.pic時間軸.Height, Color.FromArgb(85, 85, 192), 1)
        End With
    End Sub
    ''' <summary>
    ''' Shows the vertical time marker at the given moment when it falls in the visible 24 hours,
    ''' and hides it otherwise. The window ends one second before the next start hour. Start hour 0
    ''' gives 対象日 00:00:00 to 23:59:59. Start hour 6 would give 06:00:00 to 05:59:59 the next day,
    ''' with DateSerial rolling a day past month end into the next month.
    ''' </summary>
    Public Sub Set時間軸(ByVal i指定時刻 As Date)

        Dim mStartDateTime As DateTime
        Dim mEndDateTime As DateTime

        mStartDateTime = CDate(fc.d日付関係.西暦YMD(対象日) & " " & mビュー_開始時間 & ":0:0")
        Dim n As Integer = mビュー_開始時間 - 1
        If n < 0 Then
            n = 23
        End If
        mEndDateTime = CDate(DateSerial(fc.d日付関係.西暦Y_Int(mStartDateTime), _
                                        fc.d日付関係.西暦M_Int(mStartDateTime), _
                                        fc.d日付関係.日付D_Int(mStartDateTime) + CInt(IIf(mビュー_開始時間 = 0, 0, 1))) & " " & _
                            n & ":" & _
                            "59:59")      ' ※ケタが分かれると、CDATEが認識しない (1:00:02とかね）

        If mStartDateTime > i指定時刻 OrElse _
           i指定時刻 > mEndDateTime Then
            Me.pic時間軸.Visible = False
            Exit Sub

        End If

        With Me.pic時間軸
            Dim dm幅 As Long
            dm幅 = DateDiff(DateInterval.Minute, mStartDateTime, i指定時刻)

            Dim m幅Width As Integer
            m幅Width = CInt(dm幅 * m1分当りのドット数)

            ' The left edge is the strip's left plus minutes × pixels per minute. For example,
            ' 12:00 with start hour 0 is 720 × 0.467 ≈ 336 pixels in.
            .Left = Me.picスケジュール1.Left + m幅Width
            .Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Both columns are drawn from VScrollBar1.Value, so both repaint on every scroll.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        Me.picスケジュール1.Refresh()
        Me.pic氏名1.Refresh()
    End Sub
    Private Sub Myビュー_日常業務デイ_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
    End Sub

    ''' <summary>
    ''' A wheel over the control scrolls one row per 120 delta units, downward for a negative delta,
    ''' so −240 moves two rows down. CInt rounds half to even, so a 60-unit step gives 0. The value
    ''' is clamped between Minimum and the start of the last full page, Maximum − LargeChange + 1. A
    ''' wheel event outside the control's bounds hands focus to the parent.
    ''' </summary>
    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        If e.X < 0 OrElse e.X > Me.Width OrElse _
           e.Y < 0 OrElse e.Y > Me.Height Then
            Me.Parent.Focus()
        Else
            Dim mCount As Integer = CInt(e.Delta * 1 / 120) * -1 + VScrollBar1.Value
            If mCount < VScrollBar1.Minimum Then
                mCount = VScrollBar1.Minimum
            End If

            If mCount + VScrollBar1.LargeChange > VScrollBar1.Maximum + 1 Then
                mCount = VScrollBar1.Maximum - VScrollBar1.LargeChange + 1
            End If
            VScrollBar1.Value = mCount
        End If
    End Sub

End Class

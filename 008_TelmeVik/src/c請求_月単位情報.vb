' Builds one user's monthly billing record and the helpers it uses to sort records for printing
' and to keep per-month split-day periods. The constructor stores the user key and target month,
' and takes Is自社 from the insurance card valid at that month's end. c日割フィールド対応情報 finds, by
' reflection, the record's numbered start-day and end-day fields and treats them as an ordered
' list of slots. Its shared f_ functions fill, edit, compact, clear and search those slots. A slot
' whose start is 0 or less counts as empty, and the matched field lists are cached per service
' kind in the record's m日割情報 array.
Imports fc.d日付関係

Partial Public Class c請求_月単位情報
    Public Sub New(ByVal iFK_利用者 As String, ByVal i対象年月_Int As Integer)
        Me.FK_利用者 = iFK_利用者
        Me.XX_対象年月 = i対象年月_Int

        ' The user is fetched before the zero-month check, so the lookup happens even when no
        ' month is given.
        Dim i利用者 = mCashManager.Get利用者情報(Me.FK_利用者)
        ' A month of 0 means no card is read, and Is自社 keeps whatever value it already had.
        If (0 = i対象年月_Int) Then
            Exit Sub
        End If

        'cCashHokensyoから、情報を移送している。
        Dim i被保険者証 = i利用者.GetHokensyoInf(fc.d日付関係.月末(Me.XX_対象年月_Date), False, "")
        ' An empty HihoNo means no card covers the month's last day, and Is自社 is then left
        ' unchanged.
        If ("" = i被保険者証.HihoNo) Then
        Else
            ' Is自社 is True exactly when the card is not marked as belonging to another office.
            Me.Is自社 = Not (i被保険者証.IsTajigyosyo)
        End If
    End Sub

    ''' <summary>
    ''' Holds a split-day range as two day numbers, both Integer.MinValue unless given.
    ''' </summary>
    Public Class c日割り_情報
        Public 日割り_開始日付 As Integer
        Public 日割り_終了日付 As Integer

        Public ReadOnly Property _p日割り日数 As Integer
            Get
                ' A start that mAdo.isNullInt reports as null gives 0 days, whatever the end
                ' holds.
                If (mAdo.isNullInt(Me.日割り_開始日付) = True) Then
                    Return 0
                End If
                ' The count includes both ends, so days 3 to 5 give (5 - 3) + 1 = 3.
                Return (Me.日割り_終了日付 - Me.日割り_開始日付) + 1
            End Get
        End Property
        Public Sub New(Optional ByVal i開始日付 As Integer = Integer.MinValue, Optional i終了日付 As Integer = Integer.MinValue)
            Me.日割り_開始日付 = i開始日付
            Me.日割り_終了日付 = i終了日付
        End Sub
    End Class
#Region "FieldInfoを利用して、処理"

    '============================================================================================
    Public Class 印刷用_ソート
        Implements IComparer(Of c請求_月単位情報)

        ''' <summary>
        ''' Print order is built from shared settings, not from the compared records. A null record
        ''' sorts before any record, and the keys are tried in turn until one differs.
        ''' </summary>
        Public Function Compare(ByVal x As c請求_月単位情報, ByVal y As c請求_月単位情報) As Integer Implements IComparer(Of c請求_月単位情報).Compare
            If (x Is Nothing AndAlso y Is Nothing) Then
                Return 0
            ElseIf (x Is Nothing AndAlso y IsNot Nothing) Then
                Return -1
            ElseIf (x IsNot Nothing AndAlso y Is Nothing) Then
                Return 1
            End If

            '事業所が異なればまず、ここで比較・・・
            If (c請求_月単位情報.印刷ソート支援事業所ごと = True) Then
                ' Records under different support offices are ordered by the adjusted kana office
                ' name. The office number breaks a tie between same-named offices.
                If (x.印刷ソート用_支援事業所番号 <> y.印刷ソート用_支援事業所番号) Then
                    Dim i順 As Integer
                    Dim iLeftDec As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.印刷ソート用_支援事業所名カナ)
                    Dim iRightDec As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.印刷ソート用_支援事業所名カナ)
                    i順 = StrComp(iLeftDec, iRightDec)
                    If (i順 <> 0) Then
                        Return i順
                    End If

                    Return StrComp(x.印刷ソート用_支援事業所番号, y.印刷ソート用_支援事業所番号)
                End If
            End If


            'まずケアマネで比較・・・
            If (c請求_月単位情報.印刷ソート順 = en.印刷_ソート順.ケアマネ名順) Then
                ' In care-manager order, the manager name is the first key after the office.
                Dim i順_ケアマネ As Integer = StrComp(x.印刷ソート用_ケアマネ名, y.印刷ソート用_ケアマネ名)
                If (i順_ケアマネ <> 0) Then
                    Return i順_ケアマネ
                End If
            End If

            ' Both name order and care-manager order fall through to the adjusted kana name of the
            ' person.
            If (c請求_月単位情報.印刷ソート順 = en.印刷_ソート順.氏名順 OrElse _
                c請求_月単位情報.印刷ソート順 = en.印刷_ソート順.ケアマネ名順) Then

                Dim iLeft As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.印刷ソート用_氏名カナ)
                Dim iRight As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.印刷ソート用_氏名カナ)

                If (StrComp(iLeft, iRight) < 0) Then
                    Return -1
                ElseIf (StrComp(iLeft, iRight) > 0) Then
                    Return 1
                End If
            ElseIf (c請求_月単位情報.印刷ソート順 = en.印刷_ソート順.被保険者番号順) Then
                ' Insured numbers compare as text, so "10" sorts before "9" unless the numbers are
                ' padded to equal length.
                Dim iLeft As String = x.印刷ソート用_被保険者番号
                Dim iRight As String = y.印刷ソート用_被保険者番号

                If (iLeft < iRight) Then
                    Return -1
                ElseIf (iLeft > iRight) Then
                    Return 1
                End If

            End If
            ' Records equal on every active key return 0. So does any sort setting that none of
            ' the branches above handle.
            Return 0
        End Function
    End Class
#End Region

#Region "要素――最大で３日×４つをサポート。"
    '============================================================================================
    Public Class c日割_期間
        Implements IComparer(Of c日割_期間)
        ''' <summary>
        ''' A split-day period as day-of-month numbers. It is also its own comparer, ordering
        ''' periods by their text form.
        ''' </summary>
        Public 開始日付 As Integer
        Public 終了日付 As Integer

        ''' <summary>
        ''' Both days are padded to width 2, e.g. " 3日～ 5日". This makes the text comparison in
        ''' Compare follow numeric order for days 1 to 99.
        ''' </summary>
        Public Shadows Function ToString() As String
            Return String.Format("{0,2}日～{1,2}日", Me.開始日付, Me.終了日付)
        End Function
        '----------------------------------------------------------------------------------------
        Public Shared Function Add(ByVal iリスト As List(Of c日割_期間), ByVal i開始日付 As Integer, ByVal i終了日付 As Integer) As c日割_期間
            ' An equal period already in the list is returned instead of being added twice.
            ' Otherwise a new period is appended at the end.
            For Each iobj As c日割_期間 In iリスト
                If (i開始日付 = iobj.開始日付 AndAlso _
                    i終了日付 = iobj.終了日付) Then
                    Return iobj
                End If
            Next

            Dim i日割期間 As New c日割_期間
            iリスト.Add(i日割期間)
            i日割期間.開始日付 = i開始日付
            i日割期間.終了日付 = i終了日付
            Return i日割期間
        End Function
        '----------------------------------------------------------------------------------------
        Public Function Compare(ByVal x As c請求_月単位情報.c日割_期間, ByVal y As c請求_月単位情報.c日割_期間) As Integer Implements IComparer(Of c請求_月単位情報.c日割_期間).Compare
            If (x Is Nothing AndAlso y Is Nothing) Then
                Return 0
            ElseIf (x Is Nothing AndAlso y IsNot Nothing) Then
                Return -1
            ElseIf (x IsNot Nothing AndAlso y Is Nothing) Then
                Return 1
            End If
            ' Comparing the padded text orders by start day and then by end day, e.g. " 3日～ 5日"
            ' before "10日～12日".
            If (x.ToString < y.ToString) Then
                Return -1
            ElseIf (x.ToString > y.ToString) Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class
    '============================================================================================
    Public Class c日割フィールド対応情報
        ''' <summary>
        ''' The record whose fields the slot lists read and write. It is set when the mapping is
        ''' built, and ToString reads from it.
        ''' </summary>
        Private _月単位情報Obj As c請求_月単位情報

        ''' <summary>
        ''' Under Like, "#" matches one digit and "*" matches any run. So these patterns pick up
        ''' every numbered split field, whatever its number.
        ''' </summary>
        Public _検索パターン_76_フィールド開始日 As String = "対象_76_給付単位_日割#*_開始日"
        Public _検索パターン_76_フィールド終了日 As String = "対象_76_給付単位_日割#*_終了日"
        Public _検索パターン_76_日割有無 As String = "対象_76_給付単位_日割有無"

        Public 開始日フィールド_リスト As New List(Of System.Reflection.FieldInfo)
        Public 終了日フィールド_リスト As New List(Of System.Reflection.FieldInfo)
        Public 日割有無フィールド As System.Reflection.FieldInfo
        '----------------------------------------------------------------------------------------
        Public Shadows Function ToString() As String
            Dim iStr As String = ""

            ' Slots with a start of 0 or less are skipped, and the rest are joined with commas, e.g. " 3日-
            ' 5日,10日-12日".
            For i As Integer = 0 To Me.開始日フィールド_リスト.Count - 1
                If (0 >= CType(Me.開始日フィールド_リスト(i).GetValue(_月単位情報Obj), Integer)) Then
                    Continue For
                End If
                If ("" <> iStr) Then
                    iStr &= ","
                End If

                iStr &= String.Format("{0,2}日-{1,2}日", Me.開始日フィールド_リスト(i).GetValue(_月単位情報Obj), Me.終了日フィールド_リスト(i).GetValue(_月単位情報Obj))
            Next
            Return iStr
        End Function

        '----------------------------------------------------------------------------------------
        Private Shared Function f_init日割情報(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer) As c日割フィールド対応情報
            ' The cache has slots 0 to 100, indexed by service kind. A kind outside that range
            ' makes the array access throw.
            If (io月単位情報.m日割情報 Is Nothing) Then
                io月単位情報.m日割情報 = New c日割フィールド対応情報(100) {}
            End If
            Dim io日割情報 As c日割フィールド対応情報 = io月単位情報.m日割情報(iサービス種類)
            ' The reflection scan runs once per kind per record, and later calls reuse the cached
            ' field lists. The kind only selects the cache slot, because the field names searched
            ' come from the fixed patterns.
            If (io月単位情報.m日割情報(iサービス種類) Is Nothing) Then
                io日割情報 = New c日割フィールド対応情報
                io月単位情報.m日割情報(iサービス種類) = io日割情報

                Dim i情報 As System.Reflection.FieldInfo
                For Each i情報 In GetType(c請求_月単位情報).GetFields()
                    If (i情報.Name Like io日割情報._検索パターン_76_日割有無) Then
                        io日割情報.日割有無フィールド = i情報
                    End If
                    If (i情報.Name Like io日割情報._検索パターン_76_フィールド開始日) Then
                        io日割情報.開始日フィールド_リスト.Add(i情報)
                    End If
                    If (i情報.Name Like io日割情報._検索パターン_76_フィールド終了日) Then
                        io日割情報.終了日フィールド_リスト.Add(i情報)
                    End If
                Next
                ' The mapping is bound to this record, so its cached lists and ToString always
                ' refer to it.
                io日割情報._月単位情報Obj = io月単位情報
            End If
            Return io日割情報
        End Function
        ''' <summary>
        ''' Walks the slots in order. The first empty slot takes the new period and sets the split
        ''' flag. It returns True once a slot holds exactly the given period, so re-adding a stored
        ''' period writes nothing. For example, with slots 3-5 and empty, adding 10-12 fills slot 1.
        ''' It returns False when every slot holds some other period.
        ''' </summary>
        Public Shared Function f_append日割期間(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer, ByVal i開始日付 As Integer, ByVal i終了日付 As Integer) As Boolean
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                Dim i開始日 As Integer = 0
                Dim i終了日 As Integer = 0
                i開始日 = CType(io日割情報.開始日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                i終了日 = CType(io日割情報.終了日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                If (0 >= i開始日) Then
                    '前方2要素が入っている場合、異常・・・（処理継続）。
                    i開始日 = i開始日付
                    i終了日 = i終了日付
                    io日割情報.開始日フィールド_リスト(i).SetValue(io月単位情報, i開始日)
                    io日割情報.終了日フィールド_リスト(i).SetValue(io月単位情報, i終了日)

                    io日割情報.日割有無フィールド.SetValue(io月単位情報, True)
                End If
                If (i開始日付 = i開始日 AndAlso _
                    i終了日付 = i終了日) Then
                    Return True
                End If
            Next

            Return False
        End Function
        '----------------------------------------------------------------------------------------
        Public Shared Function f_update日割期間(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer, ByVal i旧_開始日付 As Integer, ByVal i旧_終了日付 As Integer, ByVal i新_開始日付 As Integer, ByVal i新_終了日付 As Integer) As Boolean
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                Dim i開始日 As Integer = 0
                Dim i終了日 As Integer = 0
                i開始日 = CType(io日割情報.開始日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                i終了日 = CType(io日割情報.終了日フィールド_リスト(i).GetValue(io月単位情報), Integer)

                If (i旧_開始日付 = i開始日 AndAlso _
                    i旧_終了日付 = i終了日) Then
                    io日割情報.開始日フィールド_リスト(i).SetValue(io月単位情報, i新_開始日付)
                    io日割情報.終了日フィールド_リスト(i).SetValue(io月単位情報, i新_終了日付)
                    Return True
                End If
            Next

            Return False
        End Function

        '----------------------------------------------------------------------------------------
        Public Shared Function f_delete日割期間(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer, ByVal i開始日付 As Integer, ByVal i終了日付 As Integer) As Boolean
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                Dim i開始日 As Integer = 0
                Dim i終了日 As Integer = 0
                i開始日 = CType(io日割情報.開始日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                i終了日 = CType(io日割情報.終了日フィールド_リスト(i).GetValue(io月単位情報), Integer)

                If (i開始日付 = i開始日 AndAlso _
                    i終了日付 = i終了日) Then
                    If (i = io日割情報.開始日フィールド_リスト.Count - 1) Then

                        ' Integer.MinValue marks an emptied slot, and the "0 or less" tests
                        ' elsewhere treat it as empty.
                        io日割情報.開始日フィールド_リスト(i).SetValue(io月単位情報, Integer.MinValue)
                        io日割情報.終了日フィールド_リスト(i).SetValue(io月単位情報, Integer.MinValue)
                    Else
                        Dim j開始日 As Integer
                        Dim j終了日 As Integer
                        ' Each step copies slot j into j-1 and clears j. After the loop only the
                        ' last slot is cleared.
                        For j = i + 1 To io日割情報.開始日フィールド_リスト.Count - 1
                            j開始日 = CType(io日割情報.開始日フィールド_リスト(j).GetValue(io月単位情報), Integer)
                            j終了日 = CType(io日割情報.終了日フィールド_リスト(j).GetValue(io月単位情報), Integer)
                            io日割情報.開始日フィールド_リスト(j - 1).SetValue(io月単位情報, j開始日)
                            io日割情報.終了日フィールド_リスト(j - 1).SetValue(io月単位情報, j終了日)
                            io日割情報.開始日フィールド_リスト(j).SetValue(io月単位情報, Integer.MinValue)
                            io日割情報.終了日フィールド_リスト(j).SetValue(io月単位情報, Integer.MinValue)
                        Next
                    End If
                    Return True
                End If
            Next
            Return False
        End Function
        '----------------------------------------------------------------------------------------
        Public Shared Function f_clearAll日割期間(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer) As Boolean
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                io日割情報.開始日フィールド_リスト(i).SetValue(io月単位情報, Integer.MinValue)
                io日割情報.終了日フィールド_リスト(i).SetValue(io月単位情報, Integer.MinValue)
            Next
            io日割情報.日割有無フィールド.SetValue(io月単位情報, False)
            Return True
        End Function
        '----------------------------------------------------------------------------------------
        Public Shared Function f_find日割期間(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer, ByVal i開始日 As Integer, ByVal i終了日 As Integer) As c日割_期間
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            Dim io日割_期間 As c日割_期間
            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                Dim f開始日 As Integer = CType(io日割情報.開始日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                Dim f終了日 As Integer = CType(io日割情報.終了日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                If (0 >= f開始日) Then
                    Continue For
                End If

                If (f開始日 = i開始日 AndAlso _
                    f終了日 = i終了日) Then

                    io日割_期間 = New c日割_期間
                    io日割_期間.開始日付 = f開始日
                    io日割_期間.終了日付 = f終了日
                    Return io日割_期間
                End If
            Next
            Return Nothing
        End Function
        '----------------------------------------------------------------------------------------
        Public Shared Function f_find日割期間途中の日付(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer, ByVal i指定日 As Integer) As c日割_期間
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            Dim io日割_期間 As c日割_期間
            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                Dim f開始日 As Integer = CType(io日割情報.開始日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                Dim f終了日 As Integer = CType(io日割情報.終了日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                If (0 >= f開始日) Then
                    Continue For
                End If

                If (f開始日 < i指定日 AndAlso _
                    i指定日 <= f終了日) Then

                    io日割_期間 = New c日割_期間
                    io日割_期間.開始日付 = f開始日
                    io日割_期間.終了日付 = f終了日
                    Return io日割_期間
                End If

            Next
            Return Nothing

        End Function
        '----------------------------------------------------------------------------------------
        Public Shared Function f_find日割期間_指定日を含む(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer, ByVal i指定日 As Integer) As c日割_期間
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            Dim io日割_期間 As c日割_期間
            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                Dim f開始日 As Integer = CType(io日割情報.開始日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                Dim f終了日 As Integer = CType(io日割情報.終了日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                If (0 >= f開始日) Then
                    Continue For
                End If

                If (f開始日 <= i指定日 AndAlso _
                    i指定日 <= f終了日) Then

                    io日割_期間 = New c日割_期間
                    io日割_期間.開始日付 = f開始日
                    io日割_期間.終了日付 = f終了日
                    Return io日割_期間
                End If

            Next
            Return Nothing

        End Function
        '----------------------------------------------------------------------------------------
        Public Shared Function f_findFirst日割期間(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer) As c日割_期間
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            Dim io日割_期間 As c日割_期間
            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                Dim f開始日 As Integer = CType(io日割情報.開始日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                Dim f終了日 As Integer = CType(io日割情報.終了日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                If (0 >= f開始日) Then
                    Continue For
                End If

                io日割_期間 = New c日割_期間
                io日割_期間.開始日付 = f開始日
                io日割_期間.終了日付 = f終了日
                Return io日割_期間
            Next
            Return Nothing

        End Function
        '----------------------------------------------------------------------------------------
        Public Shared Function f_check日割期間の重なり(ByVal io月単位情報 As c請求_月単位情報, ByVal iサービス種類 As Integer, ByVal i開始日 As Integer, ByVal i終了日 As Integer, ByVal i対象外とする開始日 As Integer, ByVal i対象外とする終了日 As Integer) As c日割_期間
            Dim io日割情報 As c日割フィールド対応情報 = f_init日割情報(io月単位情報, iサービス種類)

            Dim io日割_期間 As c日割_期間
            For i As Integer = 0 To io日割情報.開始日フィールド_リスト.Count - 1
                Dim f開始日 As Integer = CType(io日割情報.開始日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                Dim f終了日 As Integer = CType(io日割情報.終了日フィールド_リスト(i).GetValue(io月単位情報), Integer)
                If (0 >= f開始日) Then
                    Continue For
                End If

                ' The exact-equal test returns at once, so an overlap in a later slot is not
                ' reported in that case.
                If (f開始日 = i開始日 AndAlso _
                    f終了日 = i終了日) Then
                    Return Nothing
                ElseIf (f開始日 = i対象外とする開始日 AndAlso _
                        f終了日 = i対象外とする終了日) Then
                    Continue For
                ElseIf (f開始日 <= i開始日 AndAlso _
                        i開始日 <= f終了日) OrElse _
                        (f開始日 <= i終了日 AndAlso _
                        i終了日 <= f終了日) Then
                ElseIf (i開始日 <= f開始日 AndAlso f開始日 <= i終了日) Then
                Else
                    Continue For
                End If

                io日割_期間 = New c日割_期間
                io日割_期間.開始日付 = f開始日
                io日割_期間.終了日付 = f終了日
                Return io日割_期間
            Next
            Return Nothing
        End Function
    End Class
#End Region

#Region "CheckOption―サービス実施月単位チェックOption"
    ''' <summary>
    ''' Check options for month-based service checks, numbered 0 to 3. 0 runs every check.
    ''' </summary>
    Public Enum enチェックオプション_月単位サービス
        全てをチェック = 0
        定期巡回_訪問介護看護費区分はチェックしない
        被保険者証タブ画面でのチェック
        公費情報タブ画面でのチェック
    End Enum
#End Region
End Class

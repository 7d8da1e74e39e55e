''' <summary>
''' Keeps the small-scale multifunctional add-on and reduction flags for one schedule row (service
''' types 73, 75 and 77) and moves them between this object and monthly or weekly schedule rows. The
''' s_set methods let the base class load first. They then take each flag from the existing rows of
''' the same service type and office, and use configured initial values when no such rows exist. The
''' s_Set methods write the flags back to a single row. When the popup closes, the shared flags are
''' copied onto every row of the same type and office. c介護保険_77複合型サービス reuses all of this and adds
''' month-level nursing values that it pushes into the monthly unit info.
''' </summary>
Public Class c介護保険_73小規模多機能
    Inherits c介護保険_00基本

    ''' <summary>
    ''' Flag string built by cVal.To_1なし_or_2あり and set by both s_set methods. The s_create methods
    ''' copy it into the target instance, but it is not written back to rows here.
    ''' </summary>
    Public Property dbM過少サービス減算 As String
    Public Property db認知症加算 As String
    Public Property db看護職員配置加算 As String
    Public Property db事業開始支援加算 As String
    ''' <summary>
    ''' The office's business start date for this service type and target month. The start-support
    ''' default is switched off from the year-month that is 12 months away from this date.
    ''' </summary>
    Public Property db事業開始日 As Date

    ''' <summary>
    ''' Holds the text form of the row's en.小規模多機能サービス種別 value. It is written back to rows and
    ''' parsed again by _t小規模多機能系_サービス種別.
    ''' </summary>
    Public Property dbサービス種別 As String


    'ユーザーコントロール ＞ サービス種類別介護情報Paramter１枚を複数サービス種類で兼用する時の「サービス種類」
    Public Property _pIs吹き出し_サービス種別固定化 As Boolean


    ''' <summary>
    ''' サービス種類が複数の場合
    ''' = 127,72,73,75複合型 の場合の、Control上の、サービス種類。
    ''' </summary>
    Public Overridable Function _t小規模多機能系_サービス種別() As en.小規模多機能サービス種別
        ' The substring tests run before the general conversion. Any text containing 訪介 maps to
        ' 訪問, and any text containing 訪看 maps to the combined visiting-nursing kind, whatever else
        ' it holds. If both appear, 訪介 wins.
        If 0 < InStr(dbサービス種別, "訪介") Then
            Return en.小規模多機能サービス種別.訪問
        ElseIf 0 < InStr(dbサービス種別, "訪看") Then
            Return en.小規模多機能サービス種別.複合型サービス_訪問看護
        Else
            Return en.StringToenum(Of en.小規模多機能サービス種別)(dbサービス種別, True)
        End If
    End Function


    Public Overrides Function f_Getサービス種類別介護情報インスタンス_スケジュールデータから(ByVal iスケジュール_データ As c請求_基本) As c介護保険_00基本

        fc._Assert(False, "小規模多機能インスタンス作成 未対応！")
        If en.サービス種類.小規模多 = _pサービス種類 Then
            Dim sc73 As c月間スケジュール73_小規模多機能 = iスケジュール_データ
            Return Nothing
        Else
            Dim sc75 As c月間スケジュール75_予防小規模多機能 = iスケジュール_データ
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Loads this object's flags from the monthly row being edited. The base load runs first, and
    ''' the flags derived below then overwrite this class's own fields.
    ''' </summary>
    Public Overrides Sub s_set月間スケジュール等To介護保険情報(ByVal iFK_利用者 As String, ByVal is新規スケジュール As Boolean, ByVal i要介護リスト() As String, ByVal i既存の月間スケジュール_リスト As List(Of c月間DB_データ), ByVal i月間スケジュール As c月間DB_データ, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割_スケジュールList() As String)
        MyBase.s_set月間スケジュール等To介護保険情報(iFK_利用者, is新規スケジュール, i要介護リスト, i既存の月間スケジュール_リスト, i月間スケジュール, i月単位情報, i日割_スケジュールList)
        With i月間スケジュール

            '-- 認知症加算、看護職員配置加算 -------------------------------------
            Dim iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ) = _
f_get指定サービス種類と事業所の検索_リスト(i既存の月間スケジュール_リスト, True)

            ' Looked up before the branch because only the no-existing-rows path below uses it,
            ' for the start-support cutoff.
            db事業開始日 = _pCash事業所情報.f_Get事象優先_事業所体制_小規模多機能_事業開始日(
                                    .Intサービス種類, i月単位情報.XX_対象年月)
            ' When other rows of this type and office exist, the flags follow them so that one
            ' office stays consistent across the month. A Boolean flag counts as set if any single
            ' row has it.
            If 0 < iサービス種類と事業所で絞込み後のリスト.Count Then
                dbM過少サービス減算 = cVal.To_1なし_or_2あり(f_is過少サービス減算あり(iサービス種類と事業所で絞込み後のリスト))
                db認知症加算 = f_get認知症加算あり(iサービス種類と事業所で絞込み後のリスト)
                db看護職員配置加算 = f_get看護職員配置加算あり(iサービス種類と事業所で絞込み後のリスト)
                db事業開始支援加算 = cVal.To_1なし_or_2あり(f_is事業開始支援加算あり(iサービス種類と事業所で絞込み後のリスト))
            Else
                ' With no existing rows, the reduction default comes from the initial settings for
                ' each type. 73 and 75 use their own setting. 77 reuses the 73 setting only when
                ' fc.Is複合型サービス版_認証済み holds, and is off otherwise. Any other type leaves the field
                ' as it was.
                If 73 = .Intサービス種類 Then
                    dbM過少サービス減算 = cVal.To_1なし_or_2あり(mCashManager.m初期値情報.小規模_73_過少サービス減算)
                ElseIf 75 = .Intサービス種類 Then
                    dbM過少サービス減算 = cVal.To_1なし_or_2あり(mCashManager.m初期値情報.小規模_75_過少サービス減算)
                ElseIf 77 = .Intサービス種類 Then
                    If fc.Is複合型サービス版_認証済み Then
                        dbM過少サービス減算 = cVal.To_1なし_or_2あり(mCashManager.m初期値情報.小規模_73_過少サービス減算)
                    Else
                        dbM過少サービス減算 = cVal.To_1なし_or_2あり(False)
                    End If
                End If
                db認知症加算 = cVal._1なし()
                db看護職員配置加算 = cVal._1なし()

                ' The start-support default uses the same per-type choice. It stays at the 'none'
                ' value for other types and for a 77 that fails the check.
                Dim val As String = cVal._1なし()
                If 73 = .Intサービス種類 Then
                    val = mCashManager.m初期値情報.val対象_73_事業開始時支援加算
                ElseIf 75 = .Intサービス種類 Then
                    val = mCashManager.m初期値情報.val対象_75_事業開始時支援加算
                ElseIf 77 = .Intサービス種類 Then
                    If fc.Is複合型サービス版_認証済み Then
                        val = mCashManager.m初期値情報.val対象_73_事業開始時支援加算 '77複合においては、＝73ベース。
                    End If
                End If

                ' Computes the year-month 12 months away from the start month. If that gives
                ' 202404, target months 202404 and later force the default off, while 202403 keeps
                ' the configured value.
                Dim tougetu_YM As Integer = fc.d日付関係.西暦YM_Int翌月または前月(fc.d日付関係.西暦YM_Int(db事業開始日), 12)
                If tougetu_YM <= i月単位情報.XX_対象年月 Then
                    val = cVal.To_1なし_or_2あり(False)
                End If
                ' Passing the value through cVal.Isあり normalizes whatever the setting holds into
                ' the same two-state flag form used by the other fields.
                db事業開始支援加算 = cVal.To_1なし_or_2あり(cVal.Isあり(val))
            End If

            ' The row's stored kind is cast to the enum after an integer conversion, then kept as
            ' text.
            dbサービス種別 = en.enumToString( _
                                DirectCast(fc.ToInt(.対象_7X_小規模多機能_サービス種別, False), en.小規模多機能サービス種別), True)

        End With
    End Sub

    ''' <summary>
    ''' Weekly counterpart of the monthly load, with the same order and defaults. One difference:
    ''' the reduction flag is first reset to 'none', so a type other than 73, 75 or 77 ends up as
    ''' 'none' instead of keeping an earlier value.
    ''' </summary>
    Public Overrides Sub s_set週間スケジュール等To介護保険情報(ByVal iFK_利用者 As String, ByVal is新規スケジュール As Boolean, ByVal i要介護リスト() As String, ByVal i既存の週間スケジュール_リスト As List(Of c週間DB_データ), ByVal i週間スケジュール As c週間DB_データ, ByVal i月単位情報 As c請求_月単位情報)
        MyBase.s_set週間スケジュール等To介護保険情報(iFK_利用者, is新規スケジュール, i要介護リスト, i既存の週間スケジュール_リスト, i週間スケジュール, i月単位情報)
        With i週間スケジュール

            '-- 認知症加算、看護職員配置加算 -------------------------------------
            '
            Dim iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ) = _
                f_get指定サービス種類と事業所の検索_リスト(i既存の週間スケジュール_リスト, True)

            db事業開始日 = _pCash事業所情報.f_Get事象優先_事業所体制_小規模多機能_事業開始日(
                        .Intサービス種類, i月単位情報.XX_対象年月)

            If 0 < iサービス種類と事業所で絞込み後のリスト.Count Then
                dbM過少サービス減算 = cVal.To_1なし_or_2あり(f_is過少サービス減算あり(iサービス種類と事業所で絞込み後のリスト))
                db認知症加算 = f_get認知症加算あり(iサービス種類と事業所で絞込み後のリスト)
                db看護職員配置加算 = f_get看護職員配置加算あり(iサービス種類と事業所で絞込み後のリスト)
                db事業開始支援加算 = cVal.To_1なし_or_2あり(f_is事業開始支援加算あり(iサービス種類と事業所で絞込み後のリスト))
            Else
                dbM過少サービス減算 = cVal._1なし()
                If 73 = .Intサービス種類 Then
                    dbM過少サービス減算 = cVal.To_1なし_or_2あり(mCashManager.m初期値情報.小規模_73_過少サービス減算)
                ElseIf 75 = .Intサービス種類 Then
                    dbM過少サービス減算 = cVal.To_1なし_or_2あり(mCashManager.m初期値情報.小規模_75_過少サービス減算)
                ElseIf 77 = .Intサービス種類 Then
                    If fc.Is複合型サービス版_認証済み Then
                        dbM過少サービス減算 = cVal.To_1なし_or_2あり(mCashManager.m初期値情報.小規模_73_過少サービス減算)
                    Else
                        dbM過少サービス減算 = cVal.To_1なし_or_2あり(False)
                    End If
                End If

                '●月間スケジュールが無ければ、月情報を参照し、事業開始支援加算の初期値タテ棒をつける
                db認知症加算 = cVal._1なし()
                db看護職員配置加算 = cVal._1なし()

                Dim val As String = cVal._1なし()
                If 73 = .Intサービス種類 Then
                    val = mCashManager.m初期値情報.val対象_73_事業開始時支援加算
                ElseIf 75 = .Intサービス種類 Then
                    val = mCashManager.m初期値情報.val対象_75_事業開始時支援加算
                ElseIf 77 = .Intサービス種類 Then
                    If fc.Is複合型サービス版_認証済み Then
                        val = mCashManager.m初期値情報.val対象_73_事業開始時支援加算 '77複合においては、＝73ベース。
                    End If
                End If

                ' Same 12-month cutoff as in the monthly load, so weekly and monthly defaults
                ' agree for the same target month.
                Dim tougetu_YM As Integer = fc.d日付関係.西暦YM_Int翌月または前月(fc.d日付関係.西暦YM_Int(db事業開始日), 12)
                If tougetu_YM <= i月単位情報.XX_対象年月 Then
                    val = cVal.To_1なし_or_2あり(False)
                End If
                db事業開始支援加算 = cVal.To_1なし_or_2あり(cVal.Isあり(val))

            End If

            dbサービス種別 = en.enumToString( _
                     DirectCast(fc.ToInt(.対象_7X_小規模多機能_サービス種別, False), en.小規模多機能サービス種別), True)
        End With
    End Sub

    ''' <summary>
    ''' Each overload returns at the first row that has the flag, so an empty list gives False.
    ''' Monthly rows are read from the 加減算M_73 field and weekly rows from the 7X field.
    ''' </summary>
    Protected Function f_is過少サービス減算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Boolean
        For Each sc73 As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(sc73.対象_加減算M_73小規模_過少サービス減算) Then
                Return True
            End If
        Next
        Return False
    End Function
    Protected Function f_is過少サービス減算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As Boolean
        For Each sc73 As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(sc73.対象_7X_小規模多機能_過少サービス減算あり) Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns the first set value itself rather than True, so the row's exact stored string is
    ''' carried over. An empty list, or no row with the value set, gives the 'none' value.
    ''' </summary>
    Protected Function f_get認知症加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As String
        For Each sc73 As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(sc73.対象_7X_小規模多機能_認知症加算) Then
                Return sc73.対象_7X_小規模多機能_認知症加算
            End If
        Next
        Return cVal._1なし()
    End Function
    Protected Function f_get認知症加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As String
        For Each sc73 As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(sc73.対象_7X_小規模多機能_認知症加算) Then
                Return sc73.対象_7X_小規模多機能_認知症加算
            End If
        Next
        Return cVal._1なし()
    End Function
    ''' <summary>
    ''' Same first-match rule as the dementia add-on. The stored string is returned unchanged.
    ''' </summary>
    Protected Function f_get看護職員配置加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As String
        For Each sc73 As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(sc73.対象_7X_小規模多機能_看護職員配置加算) Then
                Return sc73.対象_7X_小規模多機能_看護職員配置加算
            End If
        Next
        Return cVal._1なし()
    End Function
    Protected Function f_get看護職員配置加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As String
        For Each sc73 As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(sc73.対象_7X_小規模多機能_看護職員配置加算) Then
                Return sc73.対象_7X_小規模多機能_看護職員配置加算
            End If
        Next
        Return cVal._1なし()
    End Function


    ''' <summary>
    ''' Reduced to True/False. The caller rebuilds the flag string, so the stored value's exact form
    ''' is not carried over.
    ''' </summary>
    Protected Function f_is事業開始支援加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Boolean
        For Each sc73 As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(sc73.対象_7X_小規模多機能_事業開始時支援加算) Then
                Return True
            End If
        Next
        Return False
    End Function
    Protected Function f_is事業開始支援加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As Boolean
        For Each sc73 As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(sc73.対象_7X_小規模多機能_事業開始時支援加算) Then
                Return True
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' Writes back the service kind, the dementia add-on and the start-support add-on only. The
    ''' reduction and nurse-staffing values are not written to the row here. Nurse staffing reaches
    ''' rows through the popup-close copy.
    ''' </summary>
    Public Overrides Sub s_Set介護保険情報To月間スケジュール等(ByVal io月間スケジュール As c月間DB_データ)
        MyBase.s_Set介護保険情報To月間スケジュール等(io月間スケジュール)
        With io月間スケジュール

            .対象_7X_小規模多機能_サービス種別 = dbサービス種別
            .対象_7X_小規模多機能_認知症加算 = db認知症加算
            .対象_7X_小規模多機能_事業開始時支援加算 = db事業開始支援加算

        End With
    End Sub

    Public Overrides Sub s_Set介護保険情報To週間スケジュール等(ByVal io週間スケジュール As c週間DB_データ)
        MyBase.s_Set介護保険情報To週間スケジュール等(io週間スケジュール)
        With io週間スケジュール

            .対象_7X_小規模多機能_サービス種別 = dbサービス種別
            .対象_7X_小規模多機能_認知症加算 = db認知症加算
            .対象_7X_小規模多機能_事業開始時支援加算 = db事業開始支援加算

        End With
    End Sub


    ''' <summary>
    ''' The ByRef target is replaced before the base call when it is not of this class. This makes
    ''' the cast below valid, and then the reduction flag, which the base does not copy, is carried
    ''' over.
    ''' </summary>
    Public Overrides Sub s_create月間_サービスコード_名称取得_直前の介護保険情報(ByRef io介護保険情報 As c介護保険_00基本, ByVal i既存のスケジュール As c月間DB_データ, ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割List() As String)

        If Not TypeOf io介護保険情報 Is c介護保険_73小規模多機能 Then
            io介護保険情報 = New c介護保険_73小規模多機能
        End If

        MyBase.s_create月間_サービスコード_名称取得_直前の介護保険情報(io介護保険情報, i既存のスケジュール, i要介護度List, i月単位情報, i日割List)

        Dim int73 As c介護保険_73小規模多機能 = io介護保険情報
        With int73
            .dbM過少サービス減算 = dbM過少サービス減算
        End With
    End Sub
    ''' <summary>
    ''' Weekly version of the same replace, base-copy and carry-over sequence.
    ''' </summary>
    Public Overrides Sub s_create週間_サービスコード_名称取得_直前の介護保険情報(ByRef io介護保険情報 As c介護保険_00基本, ByVal i既存のスケジュール As c週間DB_データ, ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報)

        If Not TypeOf io介護保険情報 Is c介護保険_73小規模多機能 Then
            io介護保険情報 = New c介護保険_73小規模多機能
        End If

        MyBase.s_create週間_サービスコード_名称取得_直前の介護保険情報(io介護保険情報, i既存のスケジュール, i要介護度List, i月単位情報)

        Dim int73 As c介護保険_73小規模多機能 = io介護保険情報
        With int73
            .dbM過少サービス減算 = dbM過少サービス減算
        End With
    End Sub


    ''' <summary>
    ''' After the popup closes, spreads the add-on values to every monthly and weekly row of this
    ''' object's own service type and office. The source row's type and office are not used for this
    ''' selection. Base propagation always runs first.
    ''' </summary>
    Public Overrides Sub s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(ByVal i元となるスケジュール As c請求_基本, ByVal io週間スケジュール_リスト As List(Of c週間DB_データ), ByVal io月間スケジュール_リスト As List(Of c月間DB_データ), ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割List() As String)
        MyBase.s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(i元となるスケジュール, io週間スケジュール_リスト, io月間スケジュール_リスト, i要介護度List, i月単位情報, i日割List)

        With i元となるスケジュール
            ' Initial-add-on rows return right after the base propagation, so their values are not
            ' spread to the other rows.
            If .Is地域密着型_7X_初期加算行 Then
                Exit Sub
            Else

                '上のbase呼び出しで、IGNOREして欲しい情報:未設定

                Dim int73 As c介護保険_73小規模多機能 = Me
                ' The copy loops below read int73; a 77 combined monthly schedule supplies its own
                ' instance, otherwise this one is used.
                If TypeOf i元となるスケジュール Is c月間スケジュール77_複合型サービス Then
                    int73 = DirectCast(i元となるスケジュール, c月間スケジュール77_複合型サービス).介護保険情報_77複合型サービス
                End If

                Dim io月間スケジュール_サービス種類と事業所で絞込み77複合 As List(Of c月間DB_データ) =
                c月間DB_データ.f_do指定サービス種類と事業所による月間スケジュール_リスト作成(
                io月間スケジュール_リスト, Me._intサービス種類, Me.dbFK_サービス事業所, False, "")
                For Each m As c月間DB_データ In io月間スケジュール_サービス種類と事業所で絞込み77複合
                    With m
                        .対象_7X_小規模多機能_認知症加算 = int73.db認知症加算
                        .対象_7X_小規模多機能_事業開始時支援加算 = int73.db事業開始支援加算
                        .対象_7X_小規模多機能_看護職員配置加算 = int73.db看護職員配置加算
                        ' Rows store the municipal add-on as an integer, so the string held here
                        ' is converted on every copy.
                        .対象_7X_小規模多機能_市町村独自加算 = fc.ToInt(int73.db市町村独自加算, False)
                    End With
                Next

                Dim iw_サービス種類と事業所で絞込み77複合 As List(Of c週間DB_データ) =
                    c週間DB_データ.f_do指定サービス種類と事業所による週間スケジュール_リスト作成(
                        io週間スケジュール_リスト, Me._intサービス種類, Me.dbFK_サービス事業所, False, "")
                For Each w As c週間DB_データ In iw_サービス種類と事業所で絞込み77複合
                    With w
                        .対象_7X_小規模多機能_認知症加算 = int73.db認知症加算
                        .対象_7X_小規模多機能_事業開始時支援加算 = int73.db事業開始支援加算
                        .対象_7X_小規模多機能_看護職員配置加算 = int73.db看護職員配置加算
                        .対象_7X_小規模多機能_市町村独自加算 = fc.ToInt(int73.db市町村独自加算, False)
                    End With
                Next

            End If
        End With

    End Sub

End Class

''' <summary>
''' Combined service 77. It inherits the 73 flag handling and adds month-level nursing values: the
''' medical visiting-nursing reduction, emergency visit, special management and terminal care.
''' </summary>
Public Class c介護保険_77複合型サービス
    Inherits c介護保険_73小規模多機能


#Region " ユーザーコントロール ＞ サービス種類別介護情報Paramter "
    Public Property _pIsターミナルケアのみ算定 As Boolean
#End Region


    ''' <summary>
    ''' The implicit narrowing conversion requires a c月間スケジュール77_複合型サービス. Any other row type makes
    ''' the assignment throw, rather than returning Nothing.
    ''' </summary>
    Public Overrides Function f_Getサービス種類別介護情報インスタンス_スケジュールデータから(ByVal iスケジュール_データ As c請求_基本) As c介護保険_00基本

        '77複合は現状、OLD 12看多機、13訪看 どちらにも拡張できる複合サービスだが、
        '　請求プロトコルとしては 医療系サービスなので、 12,13系 kokuhosv6_UserControlsの担当、 新PGの現状である。
        '超過時は、月例モード画面から、決定するようにしたいものである。

        Dim sc77 As c月間スケジュール77_複合型サービス = iスケジュール_データ
        Return sc77.介護保険情報_77複合型サービス


    End Function


    ''' <summary>
    ''' Reduction flag that the s_set methods compute and s_Set医療系_介護保険情報To月単位情報 writes into the
    ''' month info.
    ''' </summary>
    Public Property _p月単位_医療訪問看護減算 As String

    ''' <summary>
    ''' Runs the full 73 load first, then adds nursing data. Rows of kind 4 get nothing further.
    ''' </summary>
    Public Overrides Sub s_set月間スケジュール等To介護保険情報(ByVal iFK_利用者 As String, ByVal is新規スケジュール As Boolean, ByVal i要介護リスト() As String, ByVal i既存の月間スケジュール_リスト As List(Of c月間DB_データ), ByVal i月間スケジュール As c月間DB_データ, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割_スケジュールList() As String)
        MyBase.s_set月間スケジュール等To介護保険情報(iFK_利用者, is新規スケジュール, i要介護リスト, i既存の月間スケジュール_リスト, i月間スケジュール, i月単位情報, i日割_スケジュールList)


        With i月間スケジュール

            '-- 認知症加算、看護職員配置加算 -------------------------------------
            '
            If fc.ToInt(i月間スケジュール.対象_7X_小規模多機能_サービス種別, False) = 4 Then ' 看護のみはサービス内容が異なるので、ここでのコード割振りはしないこと。
            Else
                ' 2021改正の合同事業所では日割行は計画更新日で分けたとしても日割の開始日と終了日は同じでなければならないため、
                ' 前回行との差分を見ていた旧処理は必要なくなる。（過少判定に影響が出るため）
                Dim iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ) = f_get指定サービス種類と事業所の検索_リスト(i既存の月間スケジュール_リスト, True)
                ' The row's prorated start and end days select the reduction stored for that range
                ' in the month info. This mirrors the write in s_Set医療系_介護保険情報To月単位情報, which uses
                ' the same kind of range as its key.
                Dim beforeKaisiDate As Integer = i月間スケジュール.対象_XX_日割開始日
                Dim afterSyuryoDate As Integer = i月間スケジュール.対象_XX_日割終了日
                _p月単位_医療訪問看護減算 = cVal.To_1なし_or_2あり(cVal.Isあり(i月単位情報._p日割も考慮_医療訪問看護減算(beforeKaisiDate, afterSyuryoDate)))


                '-- 複合や訪看 初割施の表示条件のため、
                ' サービスコード用SET.で、ターミナルケア(1の時)のサービス事業所情報　を算定した場合を考慮しておく。。

                '＊.対象_13看護系_ターミナルケア加算_月単位情報_FK_事業所 は、077の医療保険でのターミナル対象事業所である。

                With i月単位情報
                    ' When no service type or office was chosen for terminal care, a recorded date
                    ' of death alone makes this row's office the terminal-care office and records
                    ' the date. With no date, only the office is cleared.
                    If 0 = fc.ToInt(.ターミナルケア算定_サービス種類, False) AndAlso _
                        "" = .ターミナルケア算定_FK_事業所 Then
                        If mAdo.isNullDate(.ターミナルケア_摘要_死亡日) Then
                            _p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = ""
                        Else
                            '-- 現状80%は、複合型で、ボタンを押さず、 複合型サービス　＝　上記両補助となるが、
                            '　　必ず死亡日を摘要記録するので、摘要記録のある時、ターミナルケア　が　複合なら、 ＝死亡日を　有りになる　。
                            _p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = i月間スケジュール.FK_サービス事業所
                            _p13看護系_ターミナルケア加算_月単位情報_死亡日 = .ターミナルケア_摘要_死亡日
                        End If
                    Else
                        ' An explicit terminal-care choice is taken up only by an instance whose
                        ' row has the chosen service type. Instances for other types leave their
                        ' fields untouched.
                        If i月間スケジュール.Intサービス種類 = fc.ToInt(.ターミナルケア算定_サービス種類, False) Then
                            _p13看護系_ターミナルケア加算_ボタンから算定した_FK_事業所 = .ターミナルケア算定_FK_事業所
                            _p13看護系_ターミナルケア加算_ボタンから算定した_死亡日 = .ターミナルケア_摘要_死亡日
                        End If
                    End If

                End With
            End If
        End With
    End Sub


    ''' <summary>
    ''' Weekly rows take the reduction directly from the month-level 対象_77 field, with no day range
    ''' involved.
    ''' </summary>
    Public Overrides Sub s_set週間スケジュール等To介護保険情報(ByVal iFK_利用者 As String, ByVal is新規スケジュール As Boolean, ByVal i要介護リスト() As String, ByVal i既存の週間スケジュール_リスト As List(Of c週間DB_データ), ByVal i週間スケジュール As c週間DB_データ, ByVal i月単位情報 As c請求_月単位情報)
        MyBase.s_set週間スケジュール等To介護保険情報(iFK_利用者, is新規スケジュール, i要介護リスト, i既存の週間スケジュール_リスト, i週間スケジュール, i月単位情報)
        With i週間スケジュール

            '-- 認知症加算、看護職員配置加算 -------------------------------------
            '
            Dim iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ) = f_get指定サービス種類と事業所の検索_リスト(i既存の週間スケジュール_リスト, True)

            _p月単位_医療訪問看護減算 = cVal.To_1なし_or_2あり(cVal.Isあり(i月単位情報.対象_77_医療訪問看護減算))

        End With
    End Sub

    ''' <summary>
    ''' Swapping in a 77 instance first matters because the 73 base replaces only objects that are
    ''' not 73. A 77 instance therefore survives that check and still receives the copied reduction
    ''' flag.
    ''' </summary>
    Public Overrides Sub s_create月間_サービスコード_名称取得_直前の介護保険情報(ByRef io介護保険情報 As c介護保険_00基本, ByVal i既存のスケジュール As c月間DB_データ, ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割List() As String)

        If Not TypeOf io介護保険情報 Is c介護保険_77複合型サービス Then
            io介護保険情報 = New c介護保険_77複合型サービス
        End If

        MyBase.s_create月間_サービスコード_名称取得_直前の介護保険情報(io介護保険情報, i既存のスケジュール, i要介護度List, i月単位情報, i日割List)
    End Sub
    Public Overrides Sub s_create週間_サービスコード_名称取得_直前の介護保険情報(ByRef io介護保険情報 As c介護保険_00基本, ByVal i既存のスケジュール As c週間DB_データ, ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報)

        If Not TypeOf io介護保険情報 Is c介護保険_77複合型サービス Then
            io介護保険情報 = New c介護保険_77複合型サービス
        End If

        MyBase.s_create週間_サービスコード_名称取得_直前の介護保険情報(io介護保険情報, i既存のスケジュール, i要介護度List, i月単位情報)
    End Sub

    ''' <summary>
    ''' Rows flagged as independent reduction rows skip all propagation. All other rows run the 73
    ''' propagation, and initial-add-on rows then stop.
    ''' </summary>
    Public Overrides Sub s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(ByVal i元となるスケジュール As c請求_基本, ByVal io週間スケジュール_リスト As List(Of c週間DB_データ), ByVal io月間スケジュール_リスト As List(Of c月間DB_データ), ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割List() As String)


        With i元となるスケジュール
            If .Is地域密着型_7X_減算独立行 Then
                '77複合では、独立行 はあり得ない事を自分が通知している。
                '全て、撲滅された。

            Else
                MyBase.s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(i元となるスケジュール, io週間スケジュール_リスト, io月間スケジュール_リスト, i要介護度List, i月単位情報, i日割List)

                If .Is地域密着型_7X_初期加算行 Then
                    Exit Sub
                End If

                Dim int77 As c介護保険_77複合型サービス = Nothing

                If TypeOf i元となるスケジュール Is c月間スケジュール77_複合型サービス Then
                    int77 = DirectCast(i元となるスケジュール, c月間スケジュール77_複合型サービス).介護保険情報_77複合型サービス
                End If

                Dim io月間スケジュール_サービス種類と事業所で絞込み77複合 As List(Of c月間DB_データ) = _
                c月間DB_データ.f_do指定サービス種類と事業所による月間スケジュール_リスト作成( _
                                        io月間スケジュール_リスト, Me._intサービス種類, Me.dbFK_サービス事業所, True, "")
                For Each m As c月間DB_データ In io月間スケジュール_サービス種類と事業所で絞込み77複合
                    With m
                        ' base呼び出しで設定済み。
                    End With
                Next
            End If
        End With

    End Sub

    Public Overrides Sub s_Set介護保険情報To月間スケジュール等(ByVal io月間スケジュール As c月間DB_データ)
        MyBase.s_Set介護保険情報To月間スケジュール等(io月間スケジュール)
        With io月間スケジュール
        End With
    End Sub

    Public Overrides Sub s_Set介護保険情報To週間スケジュール等(ByVal io週間スケジュール As c週間DB_データ)
        MyBase.s_Set介護保険情報To週間スケジュール等(io週間スケジュール)
        With io週間スケジュール
        End With
    End Sub


    ''' <summary>
    ''' Writes the nursing values into the month info, but only when this object's service type is
    ''' the combined service. Kinds 4 and 5 skip the reduction write.
    ''' </summary>
    Public Overrides Sub s_Set医療系_介護保険情報To月単位情報(ByVal io月単位情報 As c請求_月単位情報)
        MyBase.s_Set医療系_介護保険情報To月単位情報(io月単位情報)

        With io月単位情報

            If Me._pサービス種類 = en.サービス種類.複合型サービス _
                        Then '複合以外も対象に入れるなら、 mコントロール(gcntrol)から参照することにする。
                '-- 複合や訪看 初割施の表示条件のため、
                ' サービスコード用SET.で、ターミナルケア(1の時)のサービス事業所情報　を算定した場合を考慮しておく。。

                If fc.ToInt(Me.dbサービス種別, False) = 4 OrElse fc.ToInt(Me.dbサービス種別, False) = 5 Then ' 看多機１　小規模
                Else
                    ' Picks the day-range key. Use (0,0) when the row is not prorated. Otherwise
                    ' use the range from before the popup opened, falling back to the current
                    ' range when that start is 0. For example, a pre-popup start of 0 with a
                    ' current range of 5–20 stores the value under 5–20.
                    Dim sDate As Integer = Me._p吹き出し表示前の日割_開始日付
                    Dim eDate As Integer = Me._p吹き出し表示前の日割_終了日付
                    If Me.dbM日割_開始日付 = 0 Then
                        sDate = 0
                        eDate = 0
                    Else
                        If sDate = 0 Then
                            sDate = Me.dbM日割_開始日付
                            eDate = Me.dbM日割_終了日付
                        End If
                    End If
                    io月単位情報._p日割も考慮_医療訪問看護減算(sDate, eDate) = Me._p月単位_医療訪問看護減算
                End If

                ' The emergency visit is set to this office when one is given. Otherwise it is
                ' cleared only if the month info currently points at this office, so another
                ' office's entry survives.
                If "" <> Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                    .対象_77_緊急時訪問 = Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所
                Else
                    If Me.dbFK_サービス事業所 = io月単位情報.対象_77_緊急時訪問 Then
                        .対象_77_緊急時訪問 = ""
                    End If
                End If

                ' Special management is always overwritten: with the class and office when set, or
                ' with the 'none' flag and an empty office when not.
                If "" <> Me._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                    .対象_77_特別管理加算区分 = Me._p13看護系_特別管理加算_区分
                    .対象_77_特別管理 = Me._p13看護系_特別管理加算_月単位情報_FK_事業所
                Else
                    .対象_77_特別管理加算区分 = cVal.To_1なし_or_2あり(False)
                    .対象_77_特別管理 = ""
                End If

                'ターミナル
                If "" <> Me._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 Then
                    ' The date of death is copied only together with the terminal-care office.
                    ' Clearing the office keeps the existing date unless the check below also
                    ' holds.
                    .対象_77_ターミナル = Me._p13看護系_ターミナルケア加算_月単位情報_FK_事業所
                    .ターミナルケア_摘要_死亡日 = Me._p13看護系_ターミナルケア加算_月単位情報_死亡日
                Else
                    .対象_77_ターミナル = ""
                End If
                ' The date of death is cleared only when neither the month-level terminal-care
                ' office nor the button-or-popup office is set.
                If "" = Me._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 AndAlso _
                   "" = Me._p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_FK_事業所 Then
                    .ターミナルケア_摘要_死亡日 = Nothing
                End If

            End If
        End With
    End Sub

End Class

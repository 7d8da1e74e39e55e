' Holds one user's billing data for the billing screen: registration fields, insurance card,
' public-subsidy and reduction lists, short-stay day counts, per-office unit totals, and the
' weekly, monthly and daily DB lists loaded for plan and actual. The nested row type pairs a plan
' row with an actual row and picks which one to show. The nested comparers sort monthly rows by
' time and users by payment method and kana name. Sum単位数_金額 walks a list of detail and total rows,
' filters them, and adds their units and amounts into ByRef outputs that it first resets to zero.
Option Strict On


Partial Public Class c請求_利用者情報
   '請求画面 利用者毎情報

#Region "外部参照用 請求書_利用者情報"
   ''' <summary>
   ''' Uses indices 0 through 99, the same range that Sum単位数_金額 gives the per-service-type array
   ''' with ReDim(99).
   ''' </summary>
   Public 認証サービス種類(99) As Boolean 'サービス提供モードにて、編集可能なサービスか否かを判断するためセット
#End Region

#Region "外部参照用 国保連請求書_利用者情報"
   '--------------------------------------

   '請求-利用者登録情報
   Public FK_利用者 As String = ""
   Public 氏名_フリガナ As String = ""
   Public 氏名 As String = ""
   Public 生年月日 As Date = #12:00:00 AM#
   Public 性別 As String = ""

   '請求-月毎情報

   '請求-保険証情報・性別除く (請求-保険証情報からセット) 
   Public 保険証情報 As New c請求_保険証情報

   '請求-月毎情報 (請求--事業所毎情報 請求-請求先情報)
   Public 作成区分 As String = "" '通常/暫定/区分/他

   '請求-実績情報
   Public サービス中止理由 As String = ""

   '請求-公費情報 (請求-公費情報)
   Public 公費リスト As New List(Of c請求_公費情報)

   '請求-負担額減額
   Public 負担額減額リスト As New List(Of c請求_負担額減額)

   '請求-短期系日数 
   Public 短期系日数_前月までの利用日数 As Integer = 0    '(先頭利用月は開始月初から前日) '対象無しは0
   Public 短期系日数_前月末時点の連続利用日数 As Integer = 0 '(先頭利用月は開始月初から前日) '対象無しは0
   Public 短期系日数_前月末時点のサービス種類 As String = ""         '対象無しは""
   Public 短期系日数_当月初からの連続利用日数 As Integer = 0 '(終了月の月末まで) '対象無しは0
   Public 短期系日数_当月初からのサービス種類 As String = ""       ' (終了月の月末まで) 対象無しは""
   Public 短期系日数_当月の利用日数 As Integer = 0            '対象無しは0

   '--------------------------------------
   Public 提供票別表送信票印刷用_予定単位数By事業所番号 As New Dictionary(Of String, Integer)
   ''' <summary>
   ''' Like the planned-units dictionary above, it is keyed by office number and no entries are
   ''' created here, so reading a key that was never added throws KeyNotFoundException.
   ''' </summary>
   Public 提供票別表送信票印刷用_国保請求単位数By事業所番号 As New Dictionary(Of String, Integer)
   Public 提供票別表送信票印刷用_超過単位数By事業所番号 As New Dictionary(Of String, Integer)
#End Region

   ''' <summary>
   ''' Set only by the constructor shown, so its value is fixed per instance unless a caller assigns
   ''' the public property afterwards.
   ''' </summary>
   Public Property _p請求計算方式 As en.請求計算方式

   ''' <summary>
   ''' This is the only constructor, so every instance must be created with a calculation method.
   ''' </summary>
   Public Sub New(ByVal i請求計算方式 As en.請求計算方式)
      _p請求計算方式 = i請求計算方式
   End Sub

   ''' <summary>
   ''' The total-row, public-subsidy and unit-management lists are passed ByRef, so a handler may
   ''' replace the list objects themselves and not only their contents.
   ''' </summary>
   Public Delegate Sub Notify合計行作成完了EventHandler(ByVal is予定または実績 As en.プランまたは実績, ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報), ByRef i単位数管理DB_リスト As List(Of c単位数管理DB_データ), ByVal is提供票別表 As Boolean)

   ''' <summary>
   ''' Pairs the plan row and the actual row for one line after merging, so either side may be
   ''' Nothing.
   ''' </summary>
   Public Class 提供票_予定と実績_マージ後の１行
      Public 予定_提供票 As c請求_基本
      Public 実績_提供票 As c請求_基本
      Public Overrides Function ToString() As String
         Dim s As c請求_基本
         ' Actual is preferred only while the current tab is 実績管理; on any other tab the plan row
         ' is shown if it has an office.
         s = Me.Item(is実績優先:=Run.MajorNo = en.タブボタン_番号.実績管理)
         If s Is Nothing Then Return "(予定・実績 なし)"
         Return s.ToString
      End Function
      '3-0-0 予定と実績 双方がオプション行か？
      Public ReadOnly Property Isオプション行 As Boolean
         Get
            ' A side counts as present only when it is non-Nothing and has a non-empty FK_事業所.
            ' Plan is checked first, so when both sides are present the plan row's flags decide.
            If 予定_提供票 IsNot Nothing AndAlso 予定_提供票.FK_事業所 <> "" Then
               Return (予定_提供票.Isオプション行 OrElse 予定_提供票.Is特地加算行や中山間地域行 OrElse 予定_提供票.Is介護職員処遇改善加算行)
            End If
            If 実績_提供票 IsNot Nothing AndAlso 実績_提供票.FK_事業所 <> "" Then
               Return (実績_提供票.Isオプション行 OrElse 実績_提供票.Is特地加算行や中山間地域行 OrElse 実績_提供票.Is介護職員処遇改善加算行)
            End If
            Return False
         End Get
      End Property

      Public ReadOnly Property _pソート用_開始時間_String As String
         Get
            Dim s As c請求_基本
            ' Passing False prefers the plan row, so the sort key comes from the plan whenever the
            ' plan has an office.
            s = Me.Item(False)
            Return s._pソート用_開始時間_String
         End Get
      End Property
      ''' <summary>
      ''' If is実績優先 is True and actual has an office, the result is actual. Otherwise it is plan if
      ''' plan has an office, else the raw actual value, which may be Nothing. Example: plan has
      ''' office "A", actual is Nothing, True gives the plan row.
      ''' </summary>
      Default Public ReadOnly Property Item(ByVal is実績優先 As Boolean) As c請求_基本
         Get
            Dim sOption As c請求_基本
            sOption = 実績_提供票
            If 実績_提供票 IsNot Nothing AndAlso 実績_提供票.FK_事業所 <> "" Then
               If is実績優先 Then
                  Return 実績_提供票
               End If
            End If

            If 予定_提供票 IsNot Nothing AndAlso 予定_提供票.FK_事業所 <> "" Then
               Return 予定_提供票
            End If
            Return sOption
         End Get
      End Property

   End Class

   Private Class cソート用比較メソッド(Of T)
      Implements System.Collections.IComparer
      Implements System.Collections.Generic.IComparer(Of T)
      Private mType As en.ソートタイプ

      Sub New(ByVal iソートタイプ As en.ソートタイプ)
         mType = iソートタイプ
      End Sub

      Public Function Compare(ByVal x As T, ByVal y As T) As Integer Implements System.Collections.Generic.IComparer(Of T).Compare
         If mType = en.ソートタイプ.ソート_提供票 Then
            If GetType(c請求_基本).IsInstanceOfType(x) Then
               Dim xkey, ykey As String
               ' Read by reflection, so 利用提供票用集計キー must be a public field of T, not a property.
               ' The keys are compared with String.CompareTo, which is culture-sensitive.
               xkey = GetType(T).GetField("利用提供票用集計キー").GetValue(x).ToString
               ykey = GetType(T).GetField("利用提供票用集計キー").GetValue(y).ToString
               Return xkey.CompareTo(ykey)
            End If
         ElseIf mType = en.ソートタイプ.ソート_別表 Then
         End If
      End Function

      Public Function Compare1(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
      End Function
   End Class
   ''' <summary>
   ''' Orders monthly DB rows with Nothing first, then by the hour-minute value of the service
   ''' start, then by service type, then by service code.
   ''' </summary>
   Private Class c月間DB_Load直後の時間順ソート(Of T)
      Implements System.Collections.Generic.IComparer(Of c月間DB_データ)
      Public Function Compare(ByVal x As c月間DB_データ, ByVal y As c月間DB_データ) As Integer Implements System.Collections.Generic.IComparer(Of c月間DB_データ).Compare
         If x Is Nothing AndAlso y Is Nothing Then
            Return 0
         ElseIf x IsNot Nothing AndAlso y Is Nothing Then
            Return 1
         ElseIf x Is Nothing AndAlso y IsNot Nothing Then
            Return -1
         End If

         If fc.d日付関係.時間HM(x.サービス開始日時, False) < fc.d日付関係.時間HM(y.サービス開始日時, False) Then
            Return -1
         ElseIf fc.d日付関係.時間HM(x.サービス開始日時, False) > fc.d日付関係.時間HM(y.サービス開始日時, False) Then
            Return 1
         End If

         ' Compares the Integer values from fc.ToInt, not the raw strings, so the ordering is
         ' numeric rather than by text.
         If fc.ToInt(x.対象_サービス種類, False) < fc.ToInt(y.対象_サービス種類, False) Then
            Return -1
         ElseIf fc.ToInt(x.対象_サービス種類, False) > fc.ToInt(y.対象_サービス種類, False) Then
            Return 1
         End If

         ' String < and > follow Option Compare, which is Binary by default.
         If x.対象_サービスコード < y.対象_サービスコード Then
            Return -1
         ElseIf x.対象_サービスコード > y.対象_サービスコード Then
            Return 1
         End If

         Return 0

      End Function
   End Class

   ''' <summary>
   ''' Orders users by payment method when that option is on, then by adjusted kana name. Nothing
   ''' sorts first.
   ''' </summary>
   Public Class cソート_利用者請求書_お支払い方法
      Implements System.Collections.Generic.IComparer(Of c請求_利用者情報)
      Public Function Compare(ByVal x As c請求_利用者情報, ByVal y As c請求_利用者情報) As Integer Implements System.Collections.Generic.IComparer(Of c請求_利用者情報).Compare
         If x Is Nothing AndAlso y Is Nothing Then
            Return 0
         ElseIf x IsNot Nothing AndAlso y Is Nothing Then
            Return 1
         ElseIf x Is Nothing AndAlso y IsNot Nothing Then
            Return -1
         End If

         ' The shared flag decides whether payment method is a key at all; when it is off, users
         ' are ordered only by name.
         If c印刷_利用者請求_一覧表.Is支払方法_対応 Then
            If x.利用者請求書_お支払い方法 < y.利用者請求書_お支払い方法 Then
               Return -1
            ElseIf x.利用者請求書_お支払い方法 > y.利用者請求書_お支払い方法 Then
               Return 1
            End If
         End If

         ' Names pass through f_Adjustソート用_姓名 before a Binary StrComp, so ties are decided by
         ' character code order.
         Dim a1 As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.氏名_フリガナ)
         Dim a2 As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.氏名_フリガナ)
         If StrComp(a1, a2, CompareMethod.Binary) < 0 Then
            Return -1
         ElseIf StrComp(a1, a2, CompareMethod.Binary) > 0 Then
            Return 1
         End If

         Return 0

      End Function
   End Class

#Region "請求集計用"
   ''' <summary>
   ''' Every output is zeroed and the array is resized to 100 zero entries before the loop, so
   ''' earlier caller values never carry over. The last optional output keeps Integer.MinValue as a
   ''' marker that the caller did not request it.
   ''' </summary>
   Public Sub Sum単位数_金額(ByVal i別表_明細行と合計行リスト As List(Of c請求_基本), ByRef oサービス種類別単位数リスト() As Integer, ByRef o単位数管理DB_リスト As List(Of c単位数管理DB_データ), ByRef o単位数_利用分 As Integer, ByRef o単位数_種類支給限度基準を超える単位数 As Integer, ByRef o単位数_種類支給限度内 As Integer, ByRef o単位数_区分支給限度基準を超える単位数 As Integer, ByRef o単位数_区分支給限度内 As Integer, ByRef o単位数_区分支給限度対象外 As Integer, ByRef o金額_費用総額 As Integer, ByRef o金額_保険負担分 As Integer, ByRef o金額_公費負担分 As Integer, ByRef o金額_利用者負担分 As Integer, ByRef o金額_利用者負担_全額自費分 As Integer, Optional ByVal is利用者請求書の特地加算行を対象とする As Boolean = False, Optional ByRef o単位数_超過分に対する限度対象外のみ As Integer = Integer.MinValue)
      ReDim oサービス種類別単位数リスト(99)
      o単位数_利用分 = 0
      o単位数_種類支給限度基準を超える単位数 = 0
      o単位数_種類支給限度内 = 0
      o単位数_区分支給限度基準を超える単位数 = 0
      o単位数_区分支給限度内 = 0
      o単位数_区分支給限度対象外 = 0
      o金額_費用総額 = 0
      o金額_保険負担分 = 0
      o金額_公費負担分 = 0
      o金額_利用者負担分 = 0
      o金額_利用者負担_全額自費分 = 0
      Dim w超過分に対する限度対象外合計 As Integer = 0

      For Each 行データ As c請求_基本 In i別表_明細行と合計行リスト
         Dim isターミナルケア加算合計行 As Boolean
         Dim is自社集計対象 As Boolean
         Dim wサービス種類 As Integer
         Dim w保険給付額 As Integer
         Dim w全額自費分 As Integer
         Dim w公費本人負担額 As Integer
         Dim w公費請求額 As Integer
         Dim w保険対象分 As Integer
         Dim w区分支給限度内 As Integer
         Dim w区分支給限度超 As Integer
         Dim w単位数 As Integer
         Dim w種類支給限度超 As Integer
         Dim w種類支給限度内 As Integer
         Dim w費用総額 As Integer
         Dim w特地加算_区分支給限度超 As Integer
         Dim w区分支給限度対象外 As Integer
         Dim w単位数管理データ As c単位数管理DB_データ

         With 行データ
            isターミナルケア加算合計行 = False
            ' With the flag set, special-area and care-worker-improvement rows skip the filter
            ' below. Every other row counts only if it is a total row or a limit-exempt detail
            ' row.
            If Not (is利用者請求書の特地加算行を対象とする AndAlso (.Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行)) Then
               If Not (.Is合計行 OrElse .Is明細行の限度基準対象外サービス) Then Continue For
               ' Terminal-care total rows are recognised for types 13 or 76 with the
               ' visiting-nursing code, or types 76 or 77 with the composite-service code.
               If ((13 = .intサービス種類 OrElse 76 = .intサービス種類) AndAlso c月間スケジュール13_訪問看護.Codeターミナルケア加算 = .サービスコード) OrElse ((76 = .intサービス種類 OrElse 77 = .intサービス種類) AndAlso c月間スケジュール77_複合型サービス.Codeターミナルケア加算 = .サービスコード) Then
                  If .Is合計行 Then isターミナルケア加算合計行 = True
               End If
            End If

            wサービス種類 = fc.ToInt(.サービス種類, False)
            w単位数 = .公費含むサービス単位数_金額(0)
            w種類支給限度内 = .公費含む種類支給限度基準内単位数(0)
            w種類支給限度超 = .種類支給限度基準を超える単位数
            w区分支給限度内 = .公費含む区分支給限度基準内単位数(0)
            w区分支給限度超 = .区分支給限度基準を超える単位数
            w区分支給限度対象外 = .公費含む区分支給限度対象外_単位数(0)
            w特地加算_区分支給限度超 = 0
            ' For these rows the amount held in 区分支給限度基準を超える単位数 is also added to own-office units
            ' and usage units below, on top of w単位数.
            If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then w特地加算_区分支給限度超 = .区分支給限度基準を超える単位数
            If Not isターミナルケア加算合計行 Then
               ' Limit-exempt detail rows add nothing to 対象外 from their own field, unless the row
               ' is a terminal-care total row.
               If .Is明細行の限度基準対象外サービス Then w区分支給限度対象外 = 0
            End If
            w費用総額 = .費用総額
            w保険給付額 = .保険給付額
            ' Public-subsidy request and self-pay amounts are summed across all three subsidy
            ' slots.
            w公費請求額 = .公費請求額(0) + .公費請求額(1) + .公費請求額(2)
            w公費本人負担額 = .公費本人負担額(0) + .公費本人負担額(1) + .公費本人負担額(2)
            w全額自費分 = 行データ.利用者負担額_全額自費分
            w保険対象分 = 行データ.利用者負担額_保険対象分

            is自社集計対象 = False
            ' In service-provision mode or on the billing tab, only rows of the user's own offices
            ' are counted; in every other case all rows count.
            If fc.Isサービス提供モード OrElse Run.MajorNo = en.タブボタン_番号.請求 Then
               If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(.サービス種類, False), .FK_事業所) Then is自社集計対象 = True
            Else
               is自社集計対象 = True
            End If

            If is自社集計対象 Then
               ' wサービス種類 must be between 0 and 99, or the array index is out of range.
               oサービス種類別単位数リスト(wサービス種類) += w単位数
               If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then
                  oサービス種類別単位数リスト(wサービス種類) += .区分支給限度基準を超える単位数
               End If
               If 99 = wサービス種類 Then
                  oサービス種類別単位数リスト(wサービス種類) += w全額自費分
               End If

               o単位数_利用分 += w単位数
               ' Rows flagged 30日超 still add their within-limit units but never add over-limit or
               ' special-area excess units.
               If Not .Is30日超スケジュール Then
                  If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then o単位数_利用分 += .区分支給限度基準を超える単位数
               End If
               o単位数_種類支給限度内 += w種類支給限度内
               If Not .Is30日超スケジュール Then
                  o単位数_種類支給限度基準を超える単位数 += w種類支給限度超
               End If
               o単位数_区分支給限度内 += w区分支給限度内
               If Not .Is30日超スケジュール Then
                  o単位数_区分支給限度基準を超える単位数 += w区分支給限度超
                  w超過分に対する限度対象外合計 += w特地加算_区分支給限度超
               End If
               o単位数_区分支給限度対象外 += w区分支給限度対象外
               ' Data exempt from the limit moves its over-limit units into 対象外, so they are added
               ' both here and to 区分支給限度基準を超える単位数 above.
               If .Is限度基準対象外_データ Then
                  If Not .Is30日超スケジュール Then
                     o単位数_区分支給限度対象外 += w区分支給限度超
                  End If
               End If

               o金額_費用総額 += w費用総額
               o金額_保険負担分 += w保険給付額
               ' Limit-exempt detail rows add no public-subsidy amount; their insurance and user
               ' amounts are still summed.
               If .Is明細行の限度基準対象外サービス Then
                  o金額_公費負担分 += 0
               Else
                  o金額_公費負担分 += w公費請求額
               End If
               o金額_利用者負担分 += w保険対象分
               o金額_利用者負担_全額自費分 += w全額自費分

               w単位数管理データ = c単位数管理DB_データ.Find(o単位数管理DB_リスト, .FK_事業所, wサービス種類)
            End If
         End With
      Next

      ' Written only when the caller supplied a value other than Integer.MinValue. Example:
      ' passing 0 and having one special-area row with 12 excess units returns 12.
      If Integer.MinValue <> o単位数_超過分に対する限度対象外のみ Then o単位数_超過分に対する限度対象外のみ = w超過分に対する限度対象外合計
   End Sub
#End Region

#Region "請求-計画書"
   '--------------------------------------
#End Region

#Region "DB_週間項目"
   Public DB週間計画書_リスト As New List(Of c週間DB_計画書)
   ''' <summary>
   ''' Declares 48 string slots, indices 0 through 47.
   ''' </summary>
   Public DB週間計画書_活動状況リスト(47) As String
   Public DB週間プラン_リスト As New List(Of c週間DB_データ)
#End Region

#Region "DB_月間項目"
   Public DB月間プラン_リスト As New List(Of c月間DB_データ)
   Public DB月間実績_リスト As New List(Of c月間DB_データ)
#End Region

#Region "DB_月単位数管理サービス提供票"
   ''' <summary>
   ''' Plan and actual unit-management lists are kept separate in the same way as the monthly plan
   ''' and actual lists above.
   ''' </summary>
   Public DB単位数管理プラン_リスト As New List(Of c単位数管理DB_データ)
   Public DB単位数管理実績_リスト As New List(Of c単位数管理DB_データ)
   Public DB月単位情報_プラン As New c請求_月単位情報("", 0)
   Public DB月単位情報_実績 As New c請求_月単位情報("", 0)
#End Region

#Region "DB_日別データ"
   '各種サービスごとの実績管理表データは、元のデータに都度読み込み、展開する
   '　理由：記録系は、都度DBに名前を付けて読み込み展開関数を設定できるようにしたため。

   Public DBサービス開始終了_記録ListOfリスト(31) As List(Of cデータ_サービス開始終了記録)

#Region "DB_入浴介助記録"
   ''' <summary>
   ''' Like the other daily arrays, it has 32 slots that start as Nothing, so a slot's list must be
   ''' created before items are added to it.
   ''' </summary>
   Public DB入浴介助_記録ListOfリスト(31) As List(Of cデータ_入浴記録)
#End Region
   Public DB機能訓練_記録ListOfリスト(31) As List(Of cデータ_機能訓練記録01_基本)

#End Region


#Region "[予備]請求_合計用コード順データリスト"
#End Region

   '各月ロード直後の期間内中断前のプランにして、「強制意図的中断後プラン」が作成されるより前の状態をキープしておく 2013.03.16
   Public 初期化直後_週間プラン_リスト As New List(Of c週間DB_データ)
   ''' <summary>
   ''' Mirrors the weekly, monthly and unit-management plan lists as a separate set of fields, so
   ''' the working lists can change while these keep the loaded state.
   ''' </summary>
   Public 初期化直後_月間プラン_リスト As New List(Of c月間DB_データ)
   Public 初期化直後_単位数管理プラン_リスト As New List(Of c単位数管理DB_データ)

End Class

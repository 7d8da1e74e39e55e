' Seeds test users for two short-stay service types: each routine builds a grid of name variants
' and, for each variant not already present, creates one user with a basic record and an
' insured-person certificate, then adds a provisional month record and several planned monthly
' service rows. Both routines share the ByRef ID base counter, which grows by 13 per user created.
' They also share the progress dialog, whose bar is advanced once per user. Each service row gets
' its service code by looking up a composed service-code name, so the composed text must match the
' code master exactly.
Partial Public Class dlg利用者追加
   Inherits System.Windows.Forms.Form

   Private Sub create23_医療_日帰りショート(ByVal adoObj As cAdo _
                             , ByVal i作成年月 As Integer _
                             , ByVal i事業所情報List() As cデータ_登録_事業所 _
                             , ByRef io利用者連続登録時の基数 As Integer _
                             , ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo _
                             , ByVal i姓 As String _
                             , ByVal i姓_カナ As String _
                             , ByVal dlg As d請求計算_進行状況 _
                          )

      ' Amount added to the caller's ID base for each created user; the running total is passed to
      ' the certificate routine, so calling either routine repeatedly keeps advancing one shared
      ' sequence.
      Dim 同一利用者の利用者ID基数 As Integer = 13


      Dim s対象サービス種類 As String
      Dim i対象サービス種類INT As Integer
      Dim s対象サービスコード名称 As String
      Dim i利用者連続登録時の追加基数 As Integer

      Dim s利用者氏名 As String
      Dim s利用者氏名_frn As String

      'ベース判定用
      Dim s短超欠_Base() As String = New String() {"病院療養短期", "診療所短期", "認知症型短期"}
      Dim s表_Base() As String = New String() {"１", "２", "３"}
      ' Each entry pairs by index with the name suffix list used for the user name below ("" with
      ' "", "定超" with "超", "欠１" with "欠", then "欠３" to "欠５" with "a" to "c").
      Dim s短超欠_Add() As String = New String() {"", "定超", "欠１", "欠３", "欠４", "欠５"}
      Dim s特夜_add() As String = New String() {"", "夜勤減"}    'モロ入力項目


      i対象サービス種類INT = 23
      s対象サービス種類 = c請求_基本.Getサービス種類名称(i対象サービス種類INT, en.Getサービス種類名称_オプション.番号つき)

      i利用者連続登録時の追加基数 = 0

      ' Users are created base by base; in the inner loop, the "欠" variants are kept only for the
      ' "病院" and "認知症" bases. That gives 6 + 2 + 6 = 14 candidate users per call.
      Dim for種類Base As New cFor(Of String)(s短超欠_Base, cFor(Of String).en処理順.先頭から)
      For Each s種類Base As String In for種類Base
         Dim for短期入所種類 As New cFor(Of String)(s短超欠_Add, cFor(Of String).en処理順.先頭から)
         For Each s短期入所種類 As String In for短期入所種類

            ' Continue For here skips only the current suffix in the inner loop; for the "診療所"
            ' base, only "" and "定超" survive.
            If InStr(s短期入所種類, "欠") > 0 Then
               If InStr(s種類Base, "病院") > 0 OrElse InStr(s種類Base, "認知症") > 0 Then
               Else
                  Continue For
               End If
            End If

            s利用者氏名 = ""
            s利用者氏名_frn = ""
            ' The kana field is the two loop indexes joined, e.g. base 0 with suffix 2 gives "02",
            ' so every variant gets a distinct reading.
            s利用者氏名_frn &= for種類Base._pInt処理中Index
            s利用者氏名_frn &= for短期入所種類._pInt処理中Index

            ' The given name joins the base initial and the short suffix, e.g. base 0 with "欠１"
            ' gives "病欠".
            s利用者氏名 &= (New String() {"病", "診", "認"})(for種類Base._pInt処理中Index)  '病院療養短期
            s利用者氏名 &= (New String() {"", "超", "欠", "a", "b", "c"})(for短期入所種類._pInt処理中Index)

            '画面入力
            Dim daved利用者_基本 As cデータ_利用者_基本 = Nothing
            ' A user is created only when the surname plus this given name is not found; otherwise
            ' the Else branch asserts and moves to the next suffix without writing anything.
            If find利用者By氏名(i姓, (s利用者氏名)) Is Nothing Then
               daved利用者_基本 = New cデータ_利用者_基本
               With daved利用者_基本
                  .姓 = i姓
                  .名 = (s利用者氏名)
                  .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                  .名_ﾌﾘｶﾞﾅ = (s利用者氏名_frn)
                  .性別 = "女性"
                  .生年月日 = CDate("昭和5年6月1日")

                  .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode

                  ' The first day of the creation month, shifted by -1 month, which places the
                  ' service start before every day used by the rows below.
                  .サービス開始日 = d日付関係.翌月または前月(Fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
               End With

               '１人目(同一人物)   ※被保険者データ
               s_create利用者基本情報(adoObj, daved利用者_基本)

               ' Incremented before the certificate call, so the first user of a call already
               ' receives the starting base + 13.
               io利用者連続登録時の基数 += 同一利用者の利用者ID基数  '連動した値
               s_create被保険者証情報(adoObj, daved利用者_基本.PK_利用者, False, "要介護３" _
                                      , i居宅介護支援事業所キャッシュ, False, False _
                                      , io利用者連続登録時の基数, False, False _
                                      )


               '221012
               Me.mFK_利用者_新規追加後 = daved利用者_基本.PK_利用者


               ' The dialog is optional. The bar is never pushed past its Maximum; an overflow
               ' asserts instead, and _DoEvents lets the label repaint while the loop continues.
               If dlg IsNot Nothing Then
                  With dlg
                     If (.pbar進行状況.Value + 1) > .pbar進行状況.Maximum Then
                        _Assert(False, "利用者カウンタ オーバー？")
                     Else
                        .pbar進行状況.Value += 1
                     End If
                     .Refresh()
                     .lblMsg.Text = s対象サービス種類 & "　" & daved利用者_基本.姓 & " " & daved利用者_基本.名 & " を作成中..."
                     .lblMsg.Refresh()
                     _DoEvents()
                  End With
               End If


            Else
               _Assert(False, "同一利用者が存在 - " & i姓 & " " & (s利用者氏名))
               Continue For
            End If


            '２人目  ※同一人物
            Dim saved月_情報 As New c請求_月単位情報(daved利用者_基本.PK_利用者, i作成年月)
            With saved月_情報
               ' Month key format is user PK, creation month and "_0"; the monthly rows below
               ' reuse the same text as their foreign key.
               .PK_XXメイン = daved利用者_基本.PK_利用者 & "_" & i作成年月 & "_0"
               .XX_状態 = "暫定"

               .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
               .ケアプラン_担当者名 = Me.mデータ_職員.氏名
               .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode

               For Each rrr As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                  rrr.Append()
                  .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
               Next
            End With

            ' "" yields the plain rows, while "夜勤減" is kept only for the "病院" base. So that base
            ' gets 6 rows per user and the others get 3.
            For Each s夜 As String In New cFor(Of String)(s特夜_add, cFor(Of String).en処理順.先頭から)
               '特夜
               If "" = s夜 Then
               Else
                  If InStr(s種類Base, "病院") > 0 Then
                  Else
                     Continue For
                  End If
               End If

               For Each i表_Base As String In New cFor(Of String)(s表_Base, cFor(Of String).en処理順.先頭から)
                  Dim saved月間 As New c月間DB_データ
                  With saved月間
                     .更新キー = System.Guid.NewGuid.ToString

                     'FK
                     .FK_XXメイン = daved利用者_基本.PK_利用者 & "_" & i作成年月 & "_0"
                     'PK
                     .PK_XX居宅月間 = .FK_XXメイン & "_" & Format(i利用者連続登録時の追加基数, "0000")
                     ' The counter is local to the call and never reset between users, so row
                     ' suffixes keep rising across users, e.g. the second "病" user starts at 0006.
                     ' Uniqueness still holds because the user PK is part of the key.
                     i利用者連続登録時の追加基数 += 1

                     .FK_利用者 = daved利用者_基本.PK_利用者
                     .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者

                     ' Both additions are taken from the facility at the base's index, so the list
                     ' needs at least three entries, whereas the facility key always comes from
                     ' entry 0.
                     .対象_XX_サービス提供体制強化加算 = i事業所情報List(for種類Base._pInt処理中Index).詳細_短期医療_サービス提供体制強化加算
                     .対象_XX_介護職員処遇改善加算 = i事業所情報List(for種類Base._pInt処理中Index).詳細_短期医療_介護職員処遇改善加算


                     .対象_サービス種類 = s対象サービス種類
                     Dim i開始 As Int32 = 1
                     Dim i終了 As Int32 = 1
                     ' E.g. base 0 and table "２" gives "特定病院療養短期２".
                     .対象_サービスコード名称 = "特定" & s短超欠_Base(for種類Base._pInt処理中Index) & i表_Base


                     '開始日時・終了日時設定
                     i開始 = Fc.ToInt(StrConv((i表_Base), VbStrConv.Narrow), False)
                     i終了 = i開始
                     If "" = s夜 Then
                     Else
                        i開始 += 10
                        i終了 += 10
                        .対象_サービスコード名称 &= "・" & s夜
                     End If

                     ' The abbreviations apply only when a suffix is added, e.g.
                     ' "特定病院療養短期２・夜勤減・欠１" becomes "特定病院療短２・夜減・欠１". Without a suffix, the long
                     ' forms stay as they are.
                     If "" = s短期入所種類 Then
                     Else
                        .対象_サービスコード名称 &= "・" & s短期入所種類
                        .対象_サービスコード名称 = Replace(.対象_サービスコード名称, "療養短期", "療短")
                        .対象_サービスコード名称 = Replace(.対象_サービスコード名称, "夜勤減", "夜減")
                     End If
                     ' Each row covers a single day, from the start of that day to 23:59:59 on the
                     ' same day.
                     .サービス開始日時 = d日付関係.西暦YM_Int2Date日指定(i作成年月, i開始)
                     .サービス終了日時 = set指定日を23時59分59秒付きにする(d日付関係.西暦YM_Int2Date日指定(i作成年月, i終了))


                     ' The code is looked up by the composed name as of the first day of the
                     ' creation month, so any mismatch in the name text leaves the code empty.
                     .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(
                         d日付関係.西暦YM_Int2Date月初(i作成年月), Fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                     ' A missing code only asserts; the row is still saved with an empty code.
                     If "" = .対象_サービスコード Then
                        _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                     End If

                     ' All optional short-stay additions are stored as "none", so only the base
                     ' service code drives each row.
                     .対象_短期_送迎 = cVal._1なし
                     .対象_短期_緊急短期入所受入加算 = cVal._1なし
                     .対象_短期_認知症行動心理症状緊急対応 = cVal._1なし
                     .対象_短期_夜勤職員配置 = cVal._1なし
                     .対象_短期_療養食 = cVal._1なし


                     ' Each planned row is appended to the monthly table and written with Update.
                     For Each rrr As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                        rrr.Append()
                        .SaveData_Ado(rrr, en.プランまたは実績.プラン)
                        rrr.Update()
                     Next

                  End With

               Next
            Next

         Next
      Next


   End Sub

   ''' <summary>
   ''' Same flow as the medical variant, but with one flat loop over three suffixes, every user
   ''' given "要介護１", and all facility values read from entry 0.
   ''' </summary>
   Private Sub create22_老健_日帰りショート(ByVal adoObj As cAdo _
                                            , ByVal i作成年月 As Integer _
                                            , ByVal i事業所情報List() As cデータ_登録_事業所 _
                                            , ByRef io利用者連続登録時の基数 As Integer _
                                            , ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo _
                                            , ByVal i姓 As String _
                                            , ByVal i姓_カナ As String _
                                            , ByVal dlg As d請求計算_進行状況 _
                                         )

      ' Shares the same per-user step of 13 on the caller's ID base.
      Dim 同一利用者の利用者ID基数 As Integer = 13


      Dim s対象サービス種類 As String
      Dim i対象サービス種類INT As Integer
      Dim s対象サービスコード名称 As String
      Dim i利用者連続登録時の追加基数 As Integer

      Dim s利用者氏名 As String
      Dim s利用者氏名_frn As String

      'ベース判定用
      Dim s表_base() As String = New String() {"１", "２", "３"}
      Dim s特夜_add() As String = New String() {"", "夜"}    'モロ入力項目
      ' Each entry is both the user's given name and the service-name suffix, so the first user
      ' has an empty given name.
      Dim s超欠_add() As String = New String() {"", "超", "欠"}    'モロ入力項目


      i対象サービス種類INT = 22
      s対象サービス種類 = c請求_基本.Getサービス種類名称(i対象サービス種類INT, en.Getサービス種類名称_オプション.番号つき)

      i利用者連続登録時の追加基数 = 0

      ' Creates at most three users; the kana field holds the index as one digit ("0", "1", "2").
      Dim for超欠_add As New cFor(Of String)(s超欠_add, cFor(Of String).en処理順.先頭から)
      For Each s超欠 As String In for超欠_add

         s利用者氏名 = ""
         s利用者氏名_frn = ""
         s利用者氏名 &= s超欠_add(for超欠_add._pInt処理中Index)
         s利用者氏名_frn &= Format(for超欠_add._pInt処理中Index, "0")

         '画面入力
         Dim daved利用者_基本 As cデータ_利用者_基本 = Nothing
         If find利用者By氏名(i姓, (s利用者氏名)) Is Nothing Then
            daved利用者_基本 = New cデータ_利用者_基本
            With daved利用者_基本
               .姓 = i姓
               .名 = (s利用者氏名)
               .姓_ﾌﾘｶﾞﾅ = i姓_カナ
               .名_ﾌﾘｶﾞﾅ = (s利用者氏名_frn)
               .性別 = "女性"
               .生年月日 = CDate("昭和5年6月1日")

               .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode

               .サービス開始日 = d日付関係.翌月または前月(Fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
            End With

            '１人目(同一人物)   ※被保険者データ
            s_create利用者基本情報(adoObj, daved利用者_基本)
            ' As in the medical routine, the base advances before the certificate is created.
            io利用者連続登録時の基数 += 同一利用者の利用者ID基数  '連動した値
            s_create被保険者証情報(adoObj, daved利用者_基本.PK_利用者, False, "要介護１" _
                                   , i居宅介護支援事業所キャッシュ, False, False _
                                   , io利用者連続登録時の基数, False, False _
                                   )

            '221012
            Me.mFK_利用者_新規追加後 = daved利用者_基本.PK_利用者


            If dlg IsNot Nothing Then
               With dlg
                  If (.pbar進行状況.Value + 1) > .pbar進行状況.Maximum Then
                     _Assert(False, "利用者カウンタ オーバー？")
                  Else
                     .pbar進行状況.Value += 1
                  End If
                  .Refresh()
                  .lblMsg.Text = s対象サービス種類 & "　" & daved利用者_基本.姓 & " " & daved利用者_基本.名 & " を作成中..."
                  .lblMsg.Refresh()
                  _DoEvents()
               End With
            End If


         Else
            _Assert(False, "同一利用者が存在 - " & i姓 & " " & (s利用者氏名))
            Continue For
         End If


         '２人目  ※同一人物
         Dim saved月_情報 As New c請求_月単位情報(daved利用者_基本.PK_利用者, i作成年月)
         With saved月_情報
            .PK_XXメイン = daved利用者_基本.PK_利用者 & "_" & i作成年月 & "_0"
            .XX_状態 = "暫定"

            .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
            .ケアプラン_担当者名 = Me.mデータ_職員.氏名
            .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode

            For Each rrr As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
               rrr.Append()
               .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
            Next
         End With

         ' Both night options apply to every user, so each user gets 2 × 3 = 6 planned rows.
         For Each s夜 As String In New cFor(Of String)(s特夜_add, cFor(Of String).en処理順.先頭から)
            For Each i表_base As String In New cFor(Of String)(s表_base, cFor(Of String).en処理順.先頭から)
               Dim saved月間 As New c月間DB_データ
               With saved月間
                  .更新キー = System.Guid.NewGuid.ToString

                  'FK
                  .FK_XXメイン = daved利用者_基本.PK_利用者 & "_" & i作成年月 & "_0"
                  'PK
                  .PK_XX居宅月間 = .FK_XXメイン & "_" & Format(i利用者連続登録時の追加基数, "0000")
                  ' Row suffixes run 0000 upward across all users of this call.
                  i利用者連続登録時の追加基数 += 1


                  .FK_利用者 = daved利用者_基本.PK_利用者
                  .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者

                  ' Unlike the medical routine, the additions come from facility entry 0 whatever
                  ' the variant.
                  .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_短期老健_サービス提供体制強化加算
                  .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_短期老健_介護職員処遇改善加算


                  .対象_サービス種類 = s対象サービス種類
                  Dim i開始 As Int32 = 1
                  Dim i終了 As Int32 = 1
                  ' E.g. table "３" with "夜" and "超" composes "特定老短３・夜・超", with no abbreviation
                  ' step.
                  .対象_サービスコード名称 = "特定老短" & i表_base


                  '応急 220124
                  '開始日時・終了日時設定
                  i開始 = Fc.ToInt(StrConv(i表_base, VbStrConv.Narrow), False)
                  i終了 = i開始
                  ' The night variant moves the day from 1–3 to 11–13.
                  If "" = s夜 Then
                  Else
                     i開始 += 10
                     i終了 += 10
                     .対象_サービスコード名称 &= "・" & s夜
                  End If
                  ' The suffix is appended after the night part, so the order inside the name is
                  ' always table, then night, then suffix.
                  If "" = s超欠 Then
                  Else
                     .対象_サービスコード名称 &= "・" & s超欠
                  End If
                  .サービス開始日時 = d日付関係.西暦YM_Int2Date日指定(i作成年月, i開始)
                  .サービス終了日時 = set指定日を23時59分59秒付きにする(d日付関係.西暦YM_Int2Date日指定(i作成年月, i終了))


                  ' An empty result only asserts and the row is still saved.
                  .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(
                      d日付関係.西暦YM_Int2Date月初(i作成年月), Fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                  If "" = .対象_サービスコード Then
                     _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                  End If

                  ' Every optional addition for this service type, including the 22-specific ones,
                  ' is stored as "none".
                  .対象_短期_送迎 = cVal._1なし
                  .対象_短期_緊急短期入所受入加算 = cVal._1なし
                  .対象_22_リハ機能強化 = cVal._1なし
                  .対象_22_個別リハ = cVal._1なし
                  .対象_22_重度療養管理加算 = cVal._1なし
                  .対象_22_体制維持 = cVal._1なし
                  .対象_22_認知症ケア = cVal._1なし


                  ' One planned row per night/table pair is appended and committed here.
                  For Each rrr As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                     rrr.Append()
                     .SaveData_Ado(rrr, en.プランまたは実績.プラン)
                     rrr.Update()
                  Next

               End With
            Next
         Next
      Next
   End Sub


End Class

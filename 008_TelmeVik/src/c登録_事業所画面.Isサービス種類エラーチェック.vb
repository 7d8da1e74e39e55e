' Validates the per-service detail settings held in mData and reports every problem from one pass.
' The function walks the enabled service types in a fixed order. Each block sets a shared label,
' then appends one formatted line to a shared list for each empty selection, half-filled time pair
' or forbidden combination, and records the panel key of the first failure. The 訪問看護 and 複合型
' blocks pass the same list, format, label and key to Isサービス種類エラーチェック_Welnolio, so its lines join
' the same report. A clean pass returns True silently. Otherwise one modal dialog lists up to
' eight lines, the first failing service's panel is shown, and False is returned.
Partial Public Class c登録_事業所画面
    Inherits c画面_基本

    '************************************************************************************************
    'サービス種類関連
    '************************************************************************************************

    '入力ﾁｪｯｸ・・・サービス種類
    Private Function Isサービス種類エラーチェック() As Boolean

        ' Checks every enabled service type in mData and collects one message per missing or
        ' conflicting setting. It never stops at the first error. It returns True only when
        ' nothing was collected. Otherwise it shows one dialog, switches to the panel of the first
        ' failing service, and returns False.
        Dim msg As List(Of String) = Nothing
        ' The dialog text is assembled here only when errors exist: the count, the header text,
        ' then up to eight message lines joined by vbCr. It is not assigned on the success path
        ' and is never returned to the caller.
        Dim ss_msg As String
        ' 0 means no failing service has been recorded yet. Each error sets pid only while it is
        ' still 0, so pid keeps the first non-zero value. Moving a service block earlier or later
        ' changes which panel opens on failure.
        Dim pid As Integer = 0
        ' Holds the label of the service block being checked. After the With block it still holds
        ' the label of the last enabled service, but nothing reads it after that point, so its
        ' final value has no effect.
        Dim sProcessId As String = ""
        ' Composite format with two slots: {0} takes the service label and {1} the message body.
        ' Every msg.Add call in the service blocks passes exactly these two arguments, so changing
        ' the bracket style here changes every error line at once.
        Dim sFm As String

        ' Every message line has the form 【label】：text. For example, a missing 特別地域 on 訪問介護 gives
        ' "【11.訪問介護】：「特別地域加算」を選択してください".
        sFm = "【{0}】：{1}"

        ' A new list is created on each call, so lines from an earlier validation run cannot carry
        ' into this one. The Nothing given at declaration is replaced before any use.
        msg = New List(Of String)
        ' Index 0 is the header, not an error, so every count below is msg.Count - 1. Anything
        ' that inserts into or clears this list must keep the header at index 0.
        msg.Add("件のエラーが見つかりました。")

        '両方選択されていたらエラーに    1.特別地域加算　　2.中山間地域加算　どちらか一つ
        With mData

            ' ---------------------
            If .サービス種類(enumサービス種類.居宅介護支援) = True Then
                ' sProcessId is shared by all blocks. Each block assigns it before adding any
                ' message, so a block that skips this assignment would tag its errors with the
                ' previous service's label.
                sProcessId = "43.居宅介護支援"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_ｻｰﾋﾞｽ計画_特別地域 Then
                    ' Each missing selection adds one line and the checks never stop early, so one
                    ' pass reports every gap across all enabled services.
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    ' pid comes from the label of the first failing check, not the last one. If
                    ' the conversion of a label yields 0, a later service can still claim pid.
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' Each required field is compared with the empty string by exact match. A value
                ' containing only spaces therefore counts as filled and passes, and only a truly
                ' empty string is reported.
                If "" = .詳細_ｻｰﾋﾞｽ計画_特定事業所加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特定事業所加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' The 中山間地域 setting is split into two fields, 地域 and 規模, and each is required
                ' separately. Leaving both empty produces two lines for this service, not one.
                If "" = .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域事業所(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 規模 is the second half of the 中山間地域 pair. This test reads the raw text for
                ' emptiness, while the conflict rule that follows converts the same text to a
                ' number and compares it with 2.
                If "" = .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域事業所(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' Only the combination where all three fields equal 2 counts as a conflict. If
                ' only one of the 中山間地域 fields is 2, no error is raised here. An empty field
                ' converts through ToInt(False) and never matches 2, so blanks are reported only
                ' by the required checks above.
                If 2 = .詳細_ｻｰﾋﾞｽ計画_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模.ToInt(False) Then
                    ' Example: 特別地域 "2", 地域 "2" and 規模 "2" all pass the required checks above,
                    ' because none is empty, and then land here. The result is one conflict line
                    ' tagged 43.居宅介護支援. Changing any one of the three to another number removes
                    ' it.
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' ---------------------
            If .サービス種類(enumサービス種類.訪問介護) = True Then
                ' The 訪問介護 block mixes three kinds of test: a group of Boolean checkboxes, a run
                ' of required selections, and two value combinations at the end, the area conflict
                ' and the 事業所加算 rule.
                sProcessId = "11.訪問介護"
                '------------------------　詳細　★---------------------------------
                If False = .詳細_H15_訪問介護_身体介護 _
                AndAlso False = .詳細_H15_訪問介護_生活援助 _
                AndAlso False = .詳細_H15_訪問介護_通院等乗降介助 Then
                    ' The three care flags are Booleans, not strings. The message is added only
                    ' when all three are False, so any single checked box passes the group.
                    ' Example: 身体介護 True with 生活援助 and 通院等乗降介助 False adds nothing.
                    msg.Add(String.Format(sFm, sProcessId, "身体介護・生活援助・通院等乗降介助の内、一つ以上をクリックしてください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' Because the checkbox group is tested first, a completely empty 訪問介護 form lists
                ' the group message first for this service, and the 特別地域 line comes after it.
                If "" = .詳細_訪問介護_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 日中の身体介護20分未満体制 is required only in this block. The 介護予防訪問介護 block does not test
                ' any counterpart of it.
                If "" = .詳細_訪問介護_日中の身体介護20分未満体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「日中の身体介護20分未満体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' サービス提供責任者体制 must be filled here on its own, and the same field is read again by
                ' the cross-field rule at the end of this block.
                If "" = .詳細_訪問介護_サービス提供責任者体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供責任者体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問介護_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' The field is named 事業所加算, but the message calls it 特定事業所加算. The cross-field rule
                ' at the end of this block reads this same field.
                If "" = .詳細_訪問介護_事業所加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特定事業所加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問介護_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域事業所(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問介護_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域事業所(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' This is the same three-way rule as for 居宅介護支援. 特別地域 and both 中山間地域 fields must
                ' all be 2 before the conflict message is added.
                If 2 = .詳細_訪問介護_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_訪問介護_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_訪問介護_中山間地域加算_規模.ToInt(False) Then
                    ' By the time all three fields read as 2, none of them can have tripped its
                    ' own required check. A form can therefore reach this conflict line while
                    ' every 訪問介護 field is filled.
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' The order of checks sets the order of lines in the dialog. Since only eight
                ' lines are shown, a check placed later in the pass is more likely to end up
                ' counted in the trailing "以下" line instead of being listed.
                If "" = .詳細_訪問介護_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' This is a cross-field rule. 事業所加算 = 2 together with サービス提供責任者体制 = 2 is rejected,
                ' and every other pairing passes. It runs after the required checks, so an empty
                ' field can add a "選択してください" line here without also tripping this rule.
                If 2 = .詳細_訪問介護_サービス提供責任者体制.ToInt(False) _
                AndAlso 2 = .詳細_訪問介護_事業所加算.ToInt(False) Then
                    ' Example: サービス提供責任者体制 "2" with 事業所加算 "2" adds this line. 事業所加算 "3" with the
                    ' same 体制, or 体制 "1" with 事業所加算 "2", passes.
                    msg.Add(String.Format(sFm, sProcessId, "「特定事業所加算」が 2.加算Ⅰ のときは、「サービス提供責任者体制」を 2.減算あり に設定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' ---------------------
            If .サービス種類(enumサービス種類.介護予防訪問介護) = True Then
                ' The preventive 訪問介護 block has no checkbox group, no 日中の身体介護 check and no 事業所加算
                ' check, so neither the group message nor the 事業所加算 rule can come from this label.
                sProcessId = "61.介護予防訪問介護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防訪問介護_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' サービス提供責任者体制 is still required for the preventive service, even though no
                ' cross-field rule in this block reads it afterwards.
                If "" = .詳細_介護予防訪問介護_サービス提供責任者体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供責任者体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問介護_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問介護_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域事業所(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問介護_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域事業所(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' As in 訪問介護, the area conflict is tested before 介護職員処遇改善加算. For this service a
                ' conflict line therefore appears above a missing 処遇改善加算 line in the dialog.
                If 2 = .詳細_介護予防訪問介護_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_介護予防訪問介護_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_介護予防訪問介護_中山間地域加算_規模.ToInt(False) Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問介護_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' ---------------------
            If .サービス種類(enumサービス種類.訪問入浴) = True Then
                ' 訪問入浴介護 checks 同一建物 first, then the area fields and サービス提供体制強化加算, and only then
                ' the conflict rule. For this service the conflict line follows all of those
                ' required lines.
                sProcessId = "12.訪問入浴介護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_訪問入浴_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問入浴_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_訪問入浴_中山間地域加算_地域 Then
                    ' The message here reads 中山間地域加算(地域), while the 訪問介護 blocks say 中山間地域事業所(地域)
                    ' for their own 地域 field. Users therefore see different wording for the same
                    ' kind of setting depending on the service.
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問入浴_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' サービス提供体制強化加算 is required for both bathing blocks but for neither 訪問介護 block.
                If "" = .詳細_訪問入浴_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If 2 = .詳細_訪問入浴_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_訪問入浴_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_訪問入浴_中山間地域加算_規模.ToInt(False) Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問入浴_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' ---------------------
            If .サービス種類(enumサービス種類.介護予防訪問入浴) = True Then
                ' The preventive bathing block checks the same fields in the same order as 訪問入浴,
                ' reading the 介護予防訪問入浴 fields and tagging its lines with label 62.
                sProcessId = "62.介護予防訪問入浴介護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防訪問入浴_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問入浴_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防訪問入浴_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問入浴_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問入浴_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If 2 = .詳細_介護予防訪問入浴_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_介護予防訪問入浴_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_介護予防訪問入浴_中山間地域加算_規模.ToInt(False) Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問入浴_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' ---------------------------------------------------------------
            If .サービス種類(enumサービス種類.訪問看護) = True Then

                ' 訪問看護 and 複合型 are the only blocks that call the helper. Here the helper runs
                ' after this block's own checks and its conflict rule, so any lines it adds follow
                ' them in the dialog.
                sProcessId = "13.訪問看護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_訪問看護_施設区分 Then
                    ' If 複合型 is also enabled, an empty value here is still reported on this call.
                    ' On a later call mData already holds the value written by the 複合型 block, so
                    ' this check then passes.
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' 同一建物に居住する利用者の減算 is required in each 訪問介護, 訪問入浴, 訪問看護 and 訪問リハ block, in
                ' 夜間対応型訪問介護 and in both 小規模多機能 blocks. 定期巡回 does not test it.
                If "" = .詳細_訪問看護_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_訪問看護_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_訪問看護_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問看護_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' 緊急時訪問看護加算, 特別管理体制 and ターミナルケア体制 are also required by 定期巡回 and 複合型, each against
                ' its own fields.
                If "" = .詳細_訪問看護_緊急時訪問看護加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「緊急時訪問看護加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問看護_特別管理体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別管理体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問看護_ターミナルケア体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「ターミナルケア体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問看護_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' The conflict rule comes after the three care-system checks. Its line therefore
                ' sits between those required lines and any output from the helper call that
                ' follows.
                If 2 = .詳細_訪問看護_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_訪問看護_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_訪問看護_中山間地域加算_規模.ToInt(False) Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' The helper is given the list, the format and the current label. Whatever it adds
                ' is tagged with the 訪問看護 label and counted in the header number.
                Isサービス種類エラーチェック_Welnolio(msg, sFm, sProcessId, pid)

            End If
            ' ---------------------------------------------------------------
            If .サービス種類(enumサービス種類.介護予防訪問看護) = True Then
                ' The preventive 訪問看護 block has no ターミナルケア体制 check and does not call the helper.
                ' Helper lines can therefore only appear under the 訪問看護 or 複合型 label.
                sProcessId = "63.介護予防訪問看護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防訪問看護_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防訪問看護_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防訪問看護_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防訪問看護_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問看護_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防訪問看護_緊急時訪問看護加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「緊急時訪問看護加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' The field here is named 特別管理, while the message says 特別管理体制, the same wording
                ' used in the 訪問看護 block.
                If "" = .詳細_介護予防訪問看護_特別管理 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別管理体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問看護_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If 2 = .詳細_介護予防訪問看護_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_介護予防訪問看護_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_介護予防訪問看護_中山間地域加算_規模.ToInt(False) Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' ---------------------
            If .サービス種類(enumサービス種類.訪問リハビリ) = True Then
                ' 訪問リハビリテーション requires only three fields, the facility class, 同一建物 and
                ' サービス提供体制強化加算, and has no area or conflict checks.
                sProcessId = "14.訪問リハビリテーション"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_H15_訪問リハ_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_訪問リハ_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_訪問リハ_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' This block mirrors 訪問リハビリ with the 介護予防 fields and label 64. Both blocks can run in
            ' the same pass, and each reports its own missing fields.
            If .サービス種類(enumサービス種類.介護予防訪問リハビリテーション) = True Then
                sProcessId = "64.介護予防訪問リハビリテーション"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防訪問リハ_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防訪問リハ_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防訪問リハ_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' 通所介護 combines a facility-class group with a yearly fallback, nine required
            ' selections, and three start/end time pairs checked at the end.
            If .サービス種類(enumサービス種類.通所介護) = True Then
                sProcessId = "15.通所介護"
                '------------------------　詳細　★---------------------------------
                If False = .詳細_通所介護_施設区分_優先_療養型通所介護 _
               AndAlso "" = .詳細_通所介護_平成24年度_施設区分 _
               AndAlso "" = .詳細_通所介護_平成25年度_施設区分 _
               AndAlso "" = .詳細_通所介護_平成26年度_施設区分 Then
                    ' This is reached only when the priority flag is False and all three yearly
                    ' fields are empty. Example: flag False, 平成24年度 empty, 平成25年度 "1", 平成26年度
                    ' empty passes, and setting the flag True passes even with all three empty.
                    msg.Add(String.Format(sFm, sProcessId, "年度毎の「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_H15_通所介護_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 時間延長 is required for 通所介護, both 地域密着 blocks and 通所リハ, but not for 介護予防通所介護 or
                ' 介護予防通所リハ.
                If "" = .詳細_H15_通所介護_時間延長 Then
                    '「時間延長サービス体制」のまま
                    msg.Add(String.Format(sFm, sProcessId, "「時間延長サービス体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所介護_機能訓練体制 Then
                    '「個別機能訓練体制」のまま
                    msg.Add(String.Format(sFm, sProcessId, "「個別機能訓練体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 入浴介助 is required for 通所介護, both 地域密着 blocks and 通所リハ. The two preventive day
                ' services 65 and 66 do not test it.
                If "" = .詳細_通所介護_入浴介助 Then
                    msg.Add(String.Format(sFm, sProcessId, "「入浴介助体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 若年性認知症利用者受入加算 is required in all six 通所 blocks, all six 短期入所 blocks and both
                ' 痴呆共同 blocks.
                If "" = .詳細_通所介護_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' The field is named 栄養マネジメント体制, but the message says 栄養改善体制. 通所リハ uses the same
                ' pairing.
                If "" = .詳細_通所介護_栄養マネジメント体制 Then
                    '「栄養改善体制」のまま
                    msg.Add(String.Format(sFm, sProcessId, "「栄養改善体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所介護_口腔機能 Then
                    msg.Add(String.Format(sFm, sProcessId, "「口腔機能向上体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所介護_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所介護_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' Each unit's times must come as a pair. Both empty means the unit is unused and
                ' passes. Exactly one set adds an error. Both set passes, and the order of start
                ' and end is not compared.
                If mAdo.isNullDate(.詳細_通所介護_単位1_開始時間) Then
                    ' This branch is left empty on purpose, because an unused unit, with neither
                    ' start nor end time set, is valid.
                    If mAdo.isNullDate(.詳細_通所介護_単位1_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_通所介護_単位1_終了時間) Then
                        ' This is the start-unset, end-set case. The ElseIf is exactly the
                        ' opposite of the inner If, so this branch runs whenever the empty-pair
                        ' test fails.
                        msg.Add(String.Format(sFm, sProcessId, "単位1の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_通所介護_単位1_開始時間) Then
                    ' This is the start-set, end-unset case, the mirror of the branch above. It
                    ' uses the same message, so the user sees one wording whichever half is
                    ' missing.
                    If mAdo.isNullDate(.詳細_通所介護_単位1_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位1の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' This follows the same pair rule as unit 1. Each unit is checked on its own, so a
                ' single save can report up to three time errors for one service.
                If mAdo.isNullDate(.詳細_通所介護_単位2_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所介護_単位2_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_通所介護_単位2_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位2の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_通所介護_単位2_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所介護_単位2_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位2の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' Unit 3 uses the same pair rule. The three units differ only in the unit number
                ' in the message, so duplicate lines cannot come from different units of one
                ' service.
                If mAdo.isNullDate(.詳細_通所介護_単位3_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所介護_単位3_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_通所介護_単位3_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位3の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_通所介護_単位3_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所介護_単位3_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位3の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
            End If

            ' The preventive 通所介護 block has no facility-class group, no 時間延長, 入浴介助 or 機能訓練 check.
            ' It adds 生活機能向上グループ活動加算, 運動器機能 and 事業所評価, and keeps the three time pairs.
            If .サービス種類(enumサービス種類.介護予防通所介護) = True Then
                '----　「サービス提供体制強化加算」は項目を統合 -----2012/04/27 ----------
                sProcessId = "65.介護予防通所介護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防通所介護_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所介護_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所介護_生活機能向上グループ活動加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「生活機能向上グループ活動加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 運動器機能 is required only in the two preventive day services, 介護予防通所介護 and
                ' 介護予防通所リハ.
                If "" = .詳細_介護予防通所介護_運動器機能 Then
                    msg.Add(String.Format(sFm, sProcessId, "「運動器機能向上体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所介護_栄養改善体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「栄養改善体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所介護_口腔機能 Then
                    msg.Add(String.Format(sFm, sProcessId, "「口腔機能向上体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 事業所評価 is required for 介護予防通所介護 and 介護予防通所リハ and for no other block.
                If "" = .詳細_介護予防通所介護_事業所評価 Then
                    msg.Add(String.Format(sFm, sProcessId, "「事業所評価[申出]の有無」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所介護_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所介護_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' This is the pair rule for 介護予防通所介護 units 1 to 3, with the same effect as for
                ' 通所介護. An unused unit with both times empty passes.
                If mAdo.isNullDate(.詳細_介護予防通所介護_単位1_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所介護_単位1_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_介護予防通所介護_単位1_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位1の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_介護予防通所介護_単位1_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所介護_単位1_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位1の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If mAdo.isNullDate(.詳細_介護予防通所介護_単位2_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所介護_単位2_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_介護予防通所介護_単位2_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位2の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_介護予防通所介護_単位2_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所介護_単位2_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位2の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' Each unit is tested on its own, so a filled unit 3 with empty units 1 and 2
                ' passes. Nothing here requires units to be filled in order.
                If mAdo.isNullDate(.詳細_介護予防通所介護_単位3_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所介護_単位3_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_介護予防通所介護_単位3_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位3の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_介護予防通所介護_単位3_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所介護_単位3_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位3の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
            End If

            ' This block and the preventive one after it check the same ten fields in the same
            ' order, and neither has time-pair checks.
            If .サービス種類(enumサービス種類.地域密着通所介護) = True Then
                ' The dialog text and the pid lookup both use this label string, not the enum
                ' member name, so the label decides which panel opens.
                sProcessId = "72.認知症対応型通所介護"

                ' Here 施設区分 comes ahead of the detail separator and is the first check of the
                ' block. An empty form therefore lists it first under this label.
                If "" = .詳細_地域密着通所介護_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_地域密着通所介護_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_地域密着通所介護_時間延長 Then
                    msg.Add(String.Format(sFm, sProcessId, "「時間延長サービス体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_地域密着通所介護_入浴介助 Then
                    msg.Add(String.Format(sFm, sProcessId, "「入浴介助体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_地域密着通所介護_機能訓練体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「個別機能訓練体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_地域密着通所介護_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_地域密着通所介護_栄養改善体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「栄養改善体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_地域密着通所介護_口腔機能 Then
                    msg.Add(String.Format(sFm, sProcessId, "「口腔機能向上体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_地域密着通所介護_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_地域密着通所介護_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' This block and the one above can add identical message bodies. Only the bracketed
            ' label tells them apart in the dialog.
            If .サービス種類(enumサービス種類.介護予防地域密着通所介護) = True Then
                '----　「サービス提供体制強化加算」は項目を統合 -----2012/04/27 ----------
                sProcessId = "74.介護予防認知症対応型通所介護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防地域密着通所介護_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防地域密着通所介護_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防地域密着通所介護_時間延長 Then
                    msg.Add(String.Format(sFm, sProcessId, "「時間延長サービス体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防地域密着通所介護_入浴介助 Then
                    msg.Add(String.Format(sFm, sProcessId, "「入浴介助体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防地域密着通所介護_機能訓練体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「個別機能訓練体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防地域密着通所介護_栄養改善体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「栄養改善体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防地域密着通所介護_口腔機能 Then
                    msg.Add(String.Format(sFm, sProcessId, "「口腔機能向上体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防地域密着通所介護_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防地域密着通所介護_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' 通所リハ requires the base facility class and also at least one yearly class. An
            ' entirely empty form therefore gives two facility lines for this service.
            If .サービス種類(enumサービス種類.通所リハビリ) = True Then
                sProcessId = "16.通所リハビリテーション"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_通所リハ_施設区分_病院または老健 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' Unlike 通所介護, there is no priority flag here. At least one of the three yearly
                ' fields must be filled, and the field above is still required separately.
                If "" = .詳細_通所リハ_平成24年度_施設区分 _
               AndAlso "" = .詳細_通所リハ_平成25年度_施設区分 _
               AndAlso "" = .詳細_通所リハ_平成26年度_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「年度別施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_H15_通所リハ_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所リハ_時間延長 Then
                    msg.Add(String.Format(sFm, sProcessId, "「時間延長サービス体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所リハ_入浴介助 Then
                    msg.Add(String.Format(sFm, sProcessId, "「入浴介助体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 認知症短期集中リハビリテーション加算 is required only in this block, and the message shortens its
                ' name to 認知症短期集中リハビリ加算.
                If "" = .詳細_通所リハ_認知症短期集中リハビリテーション加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「認知症短期集中リハビリ加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所リハ_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所リハ_栄養マネジメント体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「栄養改善体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所リハ_口腔機能 Then
                    msg.Add(String.Format(sFm, sProcessId, "「口腔機能向上体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所リハ_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_通所リハ_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' This is the pair rule for 通所リハ units 1 to 3. Only a half-filled unit is
                ' reported.
                If mAdo.isNullDate(.詳細_通所リハ_単位1_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所リハ_単位1_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_通所リハ_単位1_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位1の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_通所リハ_単位1_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所リハ_単位1_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位1の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If mAdo.isNullDate(.詳細_通所リハ_単位2_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所リハ_単位2_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_通所リハ_単位2_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位2の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_通所リハ_単位2_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所リハ_単位2_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位2の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If mAdo.isNullDate(.詳細_通所リハ_単位3_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所リハ_単位3_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_通所リハ_単位3_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位3の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_通所リハ_単位3_開始時間) Then
                    If mAdo.isNullDate(.詳細_通所リハ_単位3_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位3の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
            End If

            ' The preventive 通所リハ block has no yearly facility group and no 時間延長 or 入浴介助 check. It
            ' adds 運動器機能 and 事業所評価, and keeps the three time pairs.
            If .サービス種類(enumサービス種類.介護予防通所リハ) = True Then
                sProcessId = "66.介護予防通所リハビリテーション"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防通所リハ_施設区分_病院または老健 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所リハ_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所リハ_運動器機能 Then
                    msg.Add(String.Format(sFm, sProcessId, "「運動器機能向上体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所リハ_栄養改善体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「栄養改善体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所リハ_口腔機能 Then
                    msg.Add(String.Format(sFm, sProcessId, "「口腔機能向上体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防通所リハ_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防通所リハ_事業所評価 Then
                    msg.Add(String.Format(sFm, sProcessId, "「事業所評価[申出]の有無」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所リハ_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防通所リハ_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' This is the pair rule for 介護予防通所リハ units 1 to 3. Only a half-filled unit is
                ' reported.
                If mAdo.isNullDate(.詳細_介護予防通所リハ_単位1_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所リハ_単位1_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_介護予防通所リハ_単位1_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位1の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_介護予防通所リハ_単位1_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所リハ_単位1_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位1の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If mAdo.isNullDate(.詳細_介護予防通所リハ_単位2_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所リハ_単位2_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_介護予防通所リハ_単位2_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位2の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_介護予防通所リハ_単位2_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所リハ_単位2_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位2の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If mAdo.isNullDate(.詳細_介護予防通所リハ_単位3_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所リハ_単位3_終了時間) Then
                    ElseIf Not mAdo.isNullDate(.詳細_介護予防通所リハ_単位3_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位3の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                ElseIf Not mAdo.isNullDate(.詳細_介護予防通所リハ_単位3_開始時間) Then
                    If mAdo.isNullDate(.詳細_介護予防通所リハ_単位3_終了時間) Then
                        msg.Add(String.Format(sFm, sProcessId, "単位3の「開始時間」と「終了時間」の両方を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
            End If
            ' 福祉用具貸与 requires only 特別地域 and the two 中山間地域 fields, then applies the three-way
            ' conflict rule.
            If .サービス種類(enumサービス種類.福祉用具) = True Then
                sProcessId = "17.福祉用具貸与"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_福祉用具_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_福祉用具_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_福祉用具_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' Example: 特別地域 "2", 地域 "2" and 規模 "1" passes. Changing 規模 to "2" adds the
                ' conflict line.
                If 2 = .詳細_福祉用具_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_福祉用具_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_福祉用具_中山間地域加算_規模.ToInt(False) Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

            End If
            ' The preventive rental block mirrors 福祉用具 exactly, with its own fields and label 67.
            If .サービス種類(enumサービス種類.介護予防福祉用具) = True Then
                sProcessId = "67.介護予防福祉用具貸与"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防福祉用具_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防福祉用具_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防福祉用具_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If 2 = .詳細_介護予防福祉用具_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_介護予防福祉用具_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_介護予防福祉用具_中山間地域加算_規模.ToInt(False) Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

            End If

            ' 短期生活 combines unconditional fields with one field whose requirement depends on the
            ' facility code, plus a pair of flags tied to 看護体制加算.
            If .サービス種類(enumサービス種類.短期生活) = True Then
                sProcessId = "21.短期入所生活"
                ' Only the first character of the facility code decides which conditional checks
                ' below apply. It is taken before the empty check, so an empty code gives an empty
                ' sKBN, and none of the coded checks match it.
                Dim sKBN As String = Mid(.詳細_短期生活_施設区分, 1, 1)
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_短期生活_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_短期生活_夜間勤務条件 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間勤務条件基準」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_H15_短期生活_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' ユニットケア体制 is required only for codes 3 and 4. For any other code, including an
                ' empty one, it may stay blank.
                If "3" = sKBN OrElse "4" = sKBN Then   '3.定員29人以下(単独型)   4.定員29人以下(併設型)
                    ' Example: a 施設区分 starting with "3" gives sKBN "3", so an empty ユニットケア体制 adds
                    ' this line. A code starting with "1" never reaches this test.
                    If "" = .詳細_短期生活_ユニットケア体制 Then
                        msg.Add(String.Format(sFm, sProcessId, "「ユニットケア体制」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_短期生活_機能訓練体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「機能訓練指導体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期生活_看護体制加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「看護体制加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' If 看護体制加算 is 2, at least one of the 加算1 and 加算2 flags must be set. Setting both
                ' is allowed. For any other value of 看護体制加算 the flags are not checked.
                If 2 = .詳細_短期生活_看護体制加算.ToInt(False) _
               AndAlso False = .詳細_短期生活_看護体制加算_デフォルト値_加算1 _
               AndAlso False = .詳細_短期生活_看護体制加算_デフォルト値_加算2 Then
                    ' Example: 看護体制加算 "2" with both flags False adds this line, and "2" with 加算1
                    ' True passes. "1" with both flags False also passes, because the first
                    ' comparison fails.
                    msg.Add(String.Format(sFm, sProcessId, "「看護体制加算Ⅰ・Ⅱまたは両方」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 夜勤職員配置加算 is required for 短期生活 and both 短期老健 blocks, but not for 介護予防短期生活.
                If "" = .詳細_短期生活_夜勤職員配置加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜勤職員配置加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_短期生活_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 送迎体制, and 療養食加算 a few checks later, are required in all six 短期入所 blocks
                ' regardless of facility code.
                If "" = .詳細_短期生活_送迎体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「送迎体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_短期生活_療養食加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「療養食加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 緊急短期入所体制確保加算 is required only in this block.
                If "" = .詳細_短期生活_緊急短期入所体制確保加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「緊急短期入所体制確保加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期生活_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期生活_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' The preventive 短期生活 block drops 看護体制加算 with its flag pair, 夜勤職員配置加算 and
            ' 緊急短期入所体制確保加算, and otherwise keeps the 短期生活 list.
            If .サービス種類(enumサービス種類.介護予防短期生活) = True Then
                sProcessId = "24.介護予防短期入所生活"
                ' The first character of the preventive facility code drives the ユニットケア rule below
                ' in the same way as for 短期生活.
                Dim sKBN As String = Mid(.詳細_介護予防短期生活_施設区分, 1, 1)
                ' sKBN is declared with Dim inside each service's If block, so each short-stay
                ' block has its own variable and none sees another block's code.
                If "" = .詳細_介護予防短期生活_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防短期生活_夜間勤務条件 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間勤務条件基準」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期生活_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' As for 短期生活, codes 3 and 4 make ユニットケア体制 required.
                If "3" = sKBN OrElse "4" = sKBN Then   '3.定員29人以下(単独型)   4.定員29人以下(併設型)
                    If "" = .詳細_介護予防短期生活_ユニットケア体制 Then
                        msg.Add(String.Format(sFm, sProcessId, "「ユニットケア体制」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_介護予防短期生活_機能訓練体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「機能訓練指導体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防短期生活_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期生活_送迎体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「送迎体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防短期生活_療養食加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「療養食加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期生活_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期生活_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' 短期老健 requires 人員区分 and both rehabilitation fields for every code. It uses the first
            ' character of 施設区分 only for ユニットケア体制 and 認知症ケア加算.
            If .サービス種類(enumサービス種類.短期老健) = True Then
                sProcessId = "22.短期入所（老健）"
                ' The first character of the facility code drives two rules below. ユニットケア体制
                ' applies to codes 2, 6 and 8, and 認知症ケア加算 applies to codes 1, 5 and 7.
                Dim sKBN As String = Mid(.詳細_短期老健_施設区分, 1, 1)
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_短期老健_施設区分 Then
                    ' An empty 施設区分 adds this line and also leaves sKBN empty, so neither
                    ' conditional check below fires. Filling in the code can then reveal a ユニットケア
                    ' or 認知症ケア line on the next save.
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' 人員区分 is required here for every code, whereas 短期医療 requires its 人員区分 only for
                ' some codes.
                If "" = .詳細_短期老健_人員区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「人員区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期老健_夜間勤務条件 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間勤務条件基準」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_H15_短期老健_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' ユニットケア体制 is required only for codes 2, 6 and 8.
                If "2" = sKBN OrElse "6" = sKBN OrElse _
              "8" = sKBN Then
                    ' Example: a code starting "6" requires ユニットケア体制 but not 認知症ケア加算, and "5"
                    ' requires only 認知症ケア加算. "3" requires neither.
                    If "" = .詳細_短期老健_ユニットケア体制 Then
                        msg.Add(String.Format(sFm, sProcessId, "「ユニットケア体制」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_短期老健_夜勤職員配置加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜勤職員配置加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_H15_短期老健_リハ強化 Then
                    msg.Add(String.Format(sFm, sProcessId, "「リハビリ機能強化」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期老健_リハビリ提供体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「リハビリ提供体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期老健_療養食加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「療養食加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' 認知症ケア加算 is required only for codes 1, 5 and 7. These two code sets do not
                ' overlap, so no code needs both fields.
                If "1" = sKBN OrElse "5" = sKBN OrElse _
                "7" = sKBN Then

                    If "" = .詳細_短期老健_認知症ケア加算 Then
                        msg.Add(String.Format(sFm, sProcessId, "「認知症ケア加算」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_短期老健_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期老健_送迎体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「送迎体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' 特別療養費加算項目 and 療養体制維持特別加算 are required in both 短期老健 blocks and nowhere else.
                If "" = .詳細_短期老健_特別療養費加算項目 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別療養費加算項目」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期老健_療養体制維持特別加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「療養体制維持特別加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_短期老健_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期老健_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

            End If

            ' The preventive 短期老健 block requires the same unconditional fields as 短期老健, but in a
            ' different order, so the dialog lists their lines differently.
            If .サービス種類(enumサービス種類.介護予防短期老健) = True Then
                sProcessId = "25.介護予防短期入所（老健）"
                ' The preventive version keys on the first character in the same way. Only the
                ' ユニットケア rule depends on the code here, and there is no 認知症ケア rule.
                Dim sKBN As String = Mid(.詳細_介護予防短期老健_施設区分, 1, 1)
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防短期老健_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防短期老健_人員区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「人員区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_夜間勤務条件 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間勤務条件基準」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' ユニットケア体制 is required only for codes 2, 6 and 8, the same as for 短期老健.
                If "2" = sKBN OrElse "6" = sKBN OrElse _
              "8" = sKBN Then
                    If "" = .詳細_介護予防短期老健_ユニットケア体制 Then
                        msg.Add(String.Format(sFm, sProcessId, "「ユニットケア体制」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_介護予防短期老健_夜勤職員配置加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜勤職員配置加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_リハビリ強化 Then
                    msg.Add(String.Format(sFm, sProcessId, "「リハビリ機能強化」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_送迎体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「送迎体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防短期老健_特別療養費加算項目 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別療養費加算項目」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_療養体制維持特別加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「療養体制維持特別加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_療養食加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「療養食加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' Here リハビリ提供体制 is checked after サービス提供体制強化加算, the reverse of the order in 短期老健.
                If "" = .詳細_介護予防短期老健_リハビリ提供体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「リハビリ提供体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期老健_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

            End If

            ' In 短期医療 most fields are required only for certain facility codes. Only the final
            ' group of fields is required for every code.
            If .サービス種類(enumサービス種類.短期医療) = True Then
                sProcessId = "23.短期入所（医療）"
                ' For 短期医療, most of the required fields depend on this first character, and the
                ' codes include letters. Comparisons are exact string matches, so "a" would not
                ' count as "A".
                Dim sKBN As String = Mid(.詳細_短期医療_施設区分, 1, 1)
                '------------------------　詳細　★---------------------------------
                If "" = sKBN Then
                    ' Unlike the other short-stay blocks, the empty test here is on the first
                    ' character rather than the whole field. Any field with a first character
                    ' counts as set.
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 人員区分 is required for codes 1, 2, 3, 8 and A.
                If "1" = sKBN OrElse "2" = sKBN OrElse _
                "3" = sKBN OrElse "8" = sKBN OrElse _
                "A" = sKBN Then
                    ' Example: a code starting "A" requires six conditional fields, 人員区分, 夜間勤務条件,
                    ' 職員欠員, 療養環境, 医師の配置 and 特定診療. A code starting "7" requires only ユニットケア体制, 療養環境
                    ' and 特定診療.
                    If "" = .詳細_短期医療_人員区分 Then
                        msg.Add(String.Format(sFm, sProcessId, "「人員配置区分」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' 夜間勤務条件 is required for codes 1, 6 and A.
                If "1" = sKBN OrElse "6" = sKBN OrElse _
                "A" = sKBN Then
                    ' Example: a code starting "B" requires only 職員欠員 among the conditional
                    ' fields. A code starting "4" matches none of the lists, so only the
                    ' unconditional fields apply.
                    If "" = .詳細_短期医療_夜間勤務条件 Then
                        msg.Add(String.Format(sFm, sProcessId, "「夜間勤務条件基準」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' 職員欠員 is required for codes 1, 6, A, C, 3, 8 and B.
                If "1" = sKBN OrElse "6" = sKBN OrElse _
                "A" = sKBN OrElse "C" = sKBN OrElse _
                "3" = sKBN OrElse "8" = sKBN OrElse _
                "B" = sKBN Then
                    ' 職員欠員 has the longest code list in this block. It covers every code named
                    ' anywhere in the block except 2 and 7.
                    If "" = .詳細_H15_短期医療_職員欠員 Then
                        msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If

                ' ユニットケア体制 is required for codes 6, 7 and 8.
                If "6" = sKBN OrElse "7" = sKBN OrElse _
                "8" = sKBN Then
                    ' Example: a code starting "8" requires 人員区分, 職員欠員 and ユニットケア体制, but not
                    ' 夜間勤務条件, 療養環境 or 医師の配置.
                    If "" = .詳細_短期医療_ユニットケア体制 Then
                        msg.Add(String.Format(sFm, sProcessId, "「ユニットケア体制」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' 療養環境 is required for codes 1, 6, A, C, 2 and 7.
                If "1" = sKBN OrElse "6" = sKBN OrElse "A" = sKBN OrElse _
                "C" = sKBN OrElse "2" = sKBN OrElse "7" = sKBN Then
                    ' 療養環境 and 特定診療 use the same six codes in 短期医療, so for this service they are
                    ' always required together.
                    If "" = .詳細_短期医療_療養環境 Then
                        msg.Add(String.Format(sFm, sProcessId, "「療養環境基準」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' 医師の配置 is required for codes 1, 6, A and C.
                If "1" = sKBN OrElse "6" = sKBN OrElse _
                "A" = sKBN OrElse "C" = sKBN Then
                    If "" = .詳細_短期医療_医師の配置 Then
                        msg.Add(String.Format(sFm, sProcessId, "「医師の配置基準」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' The fields from here on are required for every code, including codes outside all
                ' the lists above.
                If "" = .詳細_短期医療_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期医療_送迎体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「送迎体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_短期医療_療養食加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「療養食加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 特定診療 is required for codes 1, 6, A, C, 2 and 7, the same set as 療養環境.
                If "1" = sKBN OrElse "6" = sKBN OrElse "A" = sKBN OrElse _
                    "C" = sKBN OrElse "2" = sKBN OrElse "7" = sKBN Then
                    If "" = .詳細_H15_短期医療_特定診療 Then
                        msg.Add(String.Format(sFm, sProcessId, "「特定診療費項目」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_短期医療_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' リハ提供 is required for every code, like the other fields in this final group.
                If "" = .詳細_H15_短期医療_リハ提供 Then   '201201追加
                    msg.Add(String.Format(sFm, sProcessId, "「リハビリテーション提供体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期医療_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' Compared with 短期医療, this block adds C to the 夜間勤務条件 codes and leaves C out of the
            ' 特定診療費項目 codes. The remaining code sets are the same.
            If .サービス種類(enumサービス種類.介護予防短期医療) = True Then

                sProcessId = "26.介護予防短期入所（医療）"
                ' The preventive 短期医療 keys on the first character in the same way. Its code lists
                ' are given at each check and should be compared one by one with the 短期医療 lists
                ' when editing.
                Dim sKBN As String = Mid(.詳細_介護予防短期医療_施設区分, 1, 1)
                '------------------------　詳細　★---------------------------------
                If "" = sKBN Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' 人員区分 is required for codes 1, 2, 3, 8 and A.
                If "1" = sKBN OrElse "2" = sKBN OrElse _
                "3" = sKBN OrElse "8" = sKBN OrElse _
                "A" = sKBN Then
                    If "" = .詳細_介護予防短期医療_人員区分 Then
                        msg.Add(String.Format(sFm, sProcessId, "「人員配置区分」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If

                ' 夜間勤務条件 is required for codes 1, 6, A and C.
                If "1" = sKBN OrElse "6" = sKBN OrElse _
                "A" = sKBN OrElse "C" = sKBN Then
                    ' Example: a code starting "C" here requires 夜間勤務条件, 職員欠員, 療養環境 and 医師の配置, but
                    ' not 人員区分, ユニットケア体制 or 特定診療費項目.
                    If "" = .詳細_介護予防短期医療_夜間勤務条件 Then
                        msg.Add(String.Format(sFm, sProcessId, "「夜間勤務条件基準」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' 職員欠員 is required for codes 1, 6, A, C, 3, 8 and B.
                If "1" = sKBN OrElse "6" = sKBN OrElse _
               "A" = sKBN OrElse "C" = sKBN OrElse _
               "3" = sKBN OrElse "8" = sKBN OrElse _
               "B" = sKBN Then
                    If "" = .詳細_介護予防短期医療_職員欠員 Then
                        msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If

                ' ユニットケア体制 is required for codes 6, 7 and 8.
                If "6" = sKBN OrElse "7" = sKBN OrElse "8" = sKBN Then
                    If "" = .詳細_介護予防短期医療_ユニットケア体制 Then
                        msg.Add(String.Format(sFm, sProcessId, "「ユニットケア体制」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' 療養環境 is required for codes 1, 6, A, C, 2 and 7.
                If "1" = sKBN OrElse "6" = sKBN OrElse _
                "A" = sKBN OrElse "C" = sKBN OrElse _
                "C" = sKBN OrElse "2" = sKBN OrElse _
                "7" = sKBN Then
                    If "" = .詳細_介護予防短期医療_療養環境 Then
                        msg.Add(String.Format(sFm, sProcessId, "「療養環境基準」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                ' 医師の配置 is required for codes 1, 6, A and C.
                If "1" = sKBN OrElse "6" = sKBN OrElse _
                "A" = sKBN OrElse "C" = sKBN Then
                    If "" = .詳細_介護予防短期医療_医師の配置 Then
                        msg.Add(String.Format(sFm, sProcessId, "「医師の配置基準」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If

                If "" = .詳細_介護予防短期医療_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期医療_送迎体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「送迎体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防短期医療_療養食加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「療養食加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                ' 特定診療費項目 is required for codes 1, 6, A, 2 and 7.
                If "1" = sKBN OrElse "6" = sKBN OrElse _
               "A" = sKBN OrElse "2" = sKBN OrElse _
               "7" = sKBN Then
                    ' Because "C" is missing from this list, a "C" code makes 療養環境 required but
                    ' not 特定診療費項目. The two are therefore not always required together here as they
                    ' are in 短期医療.
                    If "" = .詳細_介護予防短期医療_特定診療費項目 Then
                        msg.Add(String.Format(sFm, sProcessId, "「特定診療費項目」を選択してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_介護予防短期医療_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' The preventive field is named リハビリ体制, while the message keeps the 短期医療 wording,
                ' リハビリテーション提供体制.
                If "" = .詳細_介護予防短期医療_リハビリ体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「リハビリテーション提供体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防短期医療_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

            End If
            ' Both short-term 特定施設 blocks check the same four fields: 施設区分, 職員欠員, 夜間看護体制 and
            ' 介護職員処遇改善加算.
            If .サービス種類(enumサービス種類.特定施設_短期利用型) = True Then
                sProcessId = "27.特定施設（短期利用型）"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_短期特定施設_施設区分 Then '←ｎｕｌｌ項目
                    ' The message says 施設区分 rather than 施設等の区分, the same wording the 痴呆共同 blocks
                    ' use.
                    msg.Add(String.Format(sFm, sProcessId, "「施設区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期特定施設_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 夜間看護体制 is required only by the two short-term 特定施設 blocks.
                If "" = .詳細_短期特定施設_夜間看護体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間看護体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期特定施設_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            If .サービス種類(enumサービス種類.地域密着_特定施設_短期利用型) = True Then
                sProcessId = "28.地域密着型特定施設（短期利用型）"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_短期地域密着型特定施設_施設区分 Then '←ｎｕｌｌ項目
                    msg.Add(String.Format(sFm, sProcessId, "「施設区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期地域密着型特定施設_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期地域密着型特定施設_夜間看護体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間看護体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期地域密着型特定施設_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' The short-term 認知症対応型共同生活介護 block requires nine fields, including 夜間ケア加算, 医療連携体制 and
            ' 認知症専門ケア加算.
            If .サービス種類(enumサービス種類.短期痴呆共同) = True Then
                sProcessId = "38.認知症対応型共同生活介護（短期利用型）"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_短期痴呆共同_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期痴呆共同_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期痴呆共同_夜間勤務条件 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間勤務条件基準」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期痴呆共同_夜間ケア加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間ケア加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期痴呆共同_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期痴呆共同_医療連携体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「医療連携体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 認知症専門ケア加算 is required only in the two 痴呆共同 blocks.
                If "" = .詳細_短期痴呆共同_認知症専門ケア加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「認知症専門ケア加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期痴呆共同_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_短期痴呆共同_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' The preventive version is the same list without 医療連携体制, eight fields in all.
            If .サービス種類(enumサービス種類.予痴呆共同) = True Then
                sProcessId = "39.介護予防認知症対応型共同生活介護（短期利用型）"
                If "" = .詳細_介護予防短期痴呆共同_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期痴呆共同_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期痴呆共同_夜間勤務条件 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間勤務条件基準」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期痴呆共同_夜間ケア加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「夜間ケア加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「若年性認知症利用者受入加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期痴呆共同_認知症専門ケア加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「認知症専門ケア加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期痴呆共同_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防短期痴呆共同_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' 夜間対応型訪問介護 requires six fields, including ２４時間通報対応加算, written with full-width digits
            ' in both the field name and the message, and 市町村独自加算.
            If .サービス種類(enumサービス種類.夜間対応型訪問介護) = True Then

                sProcessId = "71.夜間対応型訪問介護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_夜間対応型訪問介護_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_夜間対応型訪問介護_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_夜間対応型訪問介護_２４時間通報対応加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「２４時間通報対応加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_夜間対応型訪問介護_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_夜間対応型訪問介護_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 市町村独自加算 is required for 夜間対応型訪問介護, 小規模多機能, 定期巡回 and 複合型, but not for 介護予防小規模多機能.
                If "" = .詳細_夜間対応型訪問介護_市町村独自加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「市町村独自加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' The start-date check in this block depends on Is小規模多機能版_認証済み, which is not read
            ' through mData. When it is False, only the six string fields are checked.
            If .サービス種類(enumサービス種類.小規模多機能) = True Then
                sProcessId = "73.小規模多機能型居宅介護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_小規模多機能_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_小規模多機能_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' 看護職員配置加算 is required only here. The preventive 小規模多機能 block does not test it.
                If "" = .詳細_小規模多機能_看護職員配置加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「看護職員配置加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_小規模多機能_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                '*************************************************************************
                ' 厚労省の登録が済んでから行う（2017/6～）
                '*************************************************************************
                If Is小規模多機能版_認証済み Then
                    ' The date counts as unset when mAdo.isNullDate says so, not when the field is
                    ' empty text.
                    If mAdo.isNullDate(.詳細_小規模多機能_事業開始日) Then
                        ' Unlike the surrounding string checks, this one uses mAdo.isNullDate, the
                        ' same test used for the day-service time pairs.
                        msg.Add(String.Format(sFm, sProcessId, "「事業開始日」を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_小規模多機能_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_小規模多機能_市町村独自加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「市町村独自加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' The preventive block has four string fields, with no 看護職員配置加算 and no 市町村独自加算, plus
            ' the same gated start-date check.
            If .サービス種類(enumサービス種類.予防小規模多機能) = True Then
                sProcessId = "75.介護予防小規模多機能型居宅介護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_介護予防小規模多機能_同一建物に居住する利用者の減算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「同一建物に居住する利用者の減算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防小規模多機能_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_介護予防小規模多機能_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                '*************************************************************************
                ' 厚労省の登録が済んでから行う（2017/6～）
                '*************************************************************************
                If Is小規模多機能版_認証済み Then
                    ' This is the same gate and date test as in 小規模多機能. When the flag is True and
                    ' both blocks lack a start date, two separate lines appear, one for each
                    ' label.
                    If mAdo.isNullDate(.詳細_介護予防小規模多機能_事業開始日) Then
                        msg.Add(String.Format(sFm, sProcessId, "「事業開始日」を設定してください"))
                        If 0 = pid Then pid = sProcessId.ToInt(False)
                    End If
                End If
                If "" = .詳細_介護予防小規模多機能_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If

            ' 定期巡回 combines the visiting-nurse fields 緊急時, 特別管理 and ターミナルケア with the area fields
            ' and the three-way conflict rule, for ten required fields in all.
            If .サービス種類(enumサービス種類.定期巡回) = True Then
                sProcessId = "76.定期巡回・随時対応型訪問介護看護"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_定期巡回随時訪問介護看護_施設区分 Then
                    msg.Add(String.Format(sFm, sProcessId, "「施設等の区分」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_定期巡回随時訪問介護看護_特別地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If

                If "" = .詳細_定期巡回随時訪問介護看護_中山間地域加算_地域 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(地域)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_定期巡回随時訪問介護看護_中山間地域加算_規模 Then
                    msg.Add(String.Format(sFm, sProcessId, "「中山間地域加算(規模)」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_定期巡回随時訪問介護看護_緊急時訪問看護加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「緊急時訪問看護加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_定期巡回随時訪問介護看護_特別管理体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別管理体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_定期巡回随時訪問介護看護_ターミナルケア体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「ターミナルケア体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_定期巡回随時訪問介護看護_市町村独自加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「市町村独自加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' This three-way rule runs after the required checks, as in the other services. An
                ' error is added only when all three fields are 2.
                If 2 = .詳細_定期巡回随時訪問介護看護_特別地域.ToInt(False) _
                AndAlso 2 = .詳細_定期巡回随時訪問介護看護_中山間地域加算_地域.ToInt(False) _
                AndAlso 2 = .詳細_定期巡回随時訪問介護看護_中山間地域加算_規模.ToInt(False) Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別地域加算」と「中山間地域加算」は同時に指定できません"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
            End If
            ' Besides its own required fields, this block also writes 訪問看護_施設区分 and runs the 訪問看護
            ' helper checks, so it can add lines even when its own fields are all set.
            If .サービス種類(enumサービス種類.複合型) = True Then
                ' 複合型 has no 施設区分 check of its own. Its seven required fields start at 職員欠員.
                sProcessId = "77.複合型サービス"
                '------------------------　詳細　★---------------------------------
                If "" = .詳細_複合型サービス_職員欠員 Then
                    msg.Add(String.Format(sFm, sProcessId, "「職員の欠員による減算の状況」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_複合型サービス_緊急時訪問看護加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「緊急時訪問看護加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_複合型サービス_特別管理体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「特別管理体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_複合型サービス_ターミナルケア体制 Then
                    msg.Add(String.Format(sFm, sProcessId, "「ターミナルケア体制」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_複合型サービス_サービス提供体制強化加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「サービス提供体制強化加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_複合型サービス_介護職員処遇改善加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「介護職員処遇改善加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                If "" = .詳細_複合型サービス_市町村独自加算 Then
                    msg.Add(String.Format(sFm, sProcessId, "「市町村独自加算」を選択してください"))
                    If 0 = pid Then pid = sProcessId.ToInt(False)
                End If
                ' This writes to mData itself, not to a local copy. It runs whether or not errors
                ' were found, and the value stays set after the function returns. It is placed
                ' after the 訪問看護 block and before the helper call, so the 訪問看護 check earlier in
                ' this pass saw the old value. The helper below sees "1.訪問看護ステーション".
                .詳細_訪問看護_施設区分 = "1.訪問看護ステーション"  '旧複合　＝　看護小規模　の時は２が入ってしまっているため修正
                ' The same helper also runs for 訪問看護. It gets the shared msg list, so any lines it
                ' adds join the same count and the same dialog. By this point sProcessId holds the
                ' 複合型 label, so those lines are tagged with 77 rather than 13.
                Isサービス種類エラーチェック_Welnolio(msg, sFm, sProcessId, pid)
            End If
        End With

        ' Count > 1 means at least one error besides the header line. With only the header the
        ' function returns True and no dialog appears.
        If msg.Count > 1 Then
            ' The header number excludes index 0. For example, 3 errors give msg.Count = 4 and the
            ' header "3件のエラーが見つかりました。".
            ss_msg = (msg.Count - 1) & msg.Item(0) & vbCr
            ' Items are read from index 1 in insertion order, which is the order the checks ran:
            ' service blocks from top to bottom, and fields in code order within each block.
            For i As Integer = 1 To msg.Count - 1
                ' At most 8 errors are listed. With 12 errors, msg.Count is 13, items 1 to 8 are
                ' shown, and at i = 9 the tail reports 13 - 9 = 4 more, which matches 12 - 8.
                If i > 8 Then
                    ss_msg &= vbCr & vbCr & "　　... 以下、" & (msg.Count - i) & "件のエラーがあります。"
                    Exit For
                Else
                    ' The header ends with vbCr and each item starts with one, so a blank line
                    ' separates the header from the first error. Later items follow without blank
                    ' lines, and the tail line is again preceded by a blank one.
                    ss_msg &= vbCr & msg.Item(i)
                End If
            Next
            ' SystemModal keeps the dialog on top of other windows until it is answered. The panel
            ' switch below happens only after the user closes it.
            MsgBox(ss_msg, MsgBoxStyle.SystemModal)

            With クライアントForm
                ' The list lookup guards the panel switch. If no panel is registered for pid, the
                ' dialog still appears and False is still returned, but the current panel stays as
                ' it is.
                If mサービス種類プロパティ_画面リスト(pid) IsNot Nothing Then
                    show非表示_サービス種類()
                    ' pid is the key of the first failing service, so the user lands on that
                    ' service even when later services also have errors.
                    Call show対象_サービス種類(pid)
                End If
            End With
            ' False is returned only after the dialog has been shown, so a caller that simply
            ' stops on False needs no message of its own.
            Return False
        Else
            ' The success path shows no dialog and switches no panel. A 複合型 write to 訪問看護_施設区分
            ' made earlier in the pass still stays in mData.
            Return True
        End If
    End Function


End Class

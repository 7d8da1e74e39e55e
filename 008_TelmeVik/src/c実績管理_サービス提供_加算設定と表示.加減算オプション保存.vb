' Moves the add-on and reduction option values of one schedule record, held in 実績スケジュール, in two
' directions, each chosen by the numeric service kind in 対象_サービス種類. Save加減算オプション writes the values
' that apply to that kind into a cAdo object under fixed column names, so one generic column can
' hold a different option for each kind. Get加減算オプション_値 does the reverse lookup by option name and
' returns the stored text for display. Both methods read the same shared field, which a caller
' must assign first; until it is set, neither one touches any data.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス

    Partial Public Class c一覧_実績_加減算_日付別
        ''' <summary>
        ''' Shared by both methods below; while it is Nothing, Save writes nothing and Get returns
        ''' "(なし)", so a caller must assign it before either call.
        ''' </summary>
        Public 実績スケジュール As c月間DB_データ

        ''' <summary>
        ''' Copies the options that apply to the record's service kind into adoObj, one
        ''' SetString(column name, value) call per option. Kinds not listed in the Select write
        ''' nothing at all, and for each kind only the columns named in its branch are set.
        ''' </summary>
        Public Sub Save加減算オプション(ByVal adoObj As cAdo)
            Dim iサービス種類 As Integer
            ' Without a schedule record there is nothing to map, so the method returns before
            ' touching adoObj.
            If 実績スケジュール Is Nothing Then Exit Sub
            With 実績スケジュール
                ' The service kind is held as text on the record; it is converted once here so the
                ' Select below and the later 73 check both work on the same integer value.
                iサービス種類 = fc.ToInt(.対象_サービス種類, False)
                ' The generic columns 対象_個別項目01 to 08 have no fixed meaning: 対象_個別項目02 holds
                ' 対象_11_緊急時訪問加算 for kind 11 but 対象_13_夜朝_深夜加算 for kind 13. Anyone reading those
                ' columns back must therefore know the service kind first.
                Select Case iサービス種類
                Case 11
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    ' Kind 11 leaves 対象_個別項目01 unset and fills slots 02 and 03.
                    adoObj.SetString("対象_個別項目02", .対象_11_緊急時訪問加算)
                    adoObj.SetString("対象_個別項目03", .対象_11_初回加算)
                    adoObj.SetString("対象_XX_中山間地域事業所加算", .対象_XX_中山間地域事業所加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                Case 71
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_個別項目01", .対象_71_夜間訪問_２４時間通報対応加算)
                    Exit Select
                Case 12
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域事業所加算", .対象_XX_中山間地域事業所加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                ' Kind 13 writes its two specific items before the service code; SetString calls
                ' are keyed by column name, so their order here does not change the result.
                Case 13
                    adoObj.SetString("対象_個別項目01", .対象_13_資格者区分)
                    adoObj.SetString("対象_個別項目02", .対象_13_夜朝_深夜加算)
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域事業所加算", .対象_XX_中山間地域事業所加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                ' Kinds 14 and 64 are the only branches that do not write 対象_サービスコード or
                ' 対象_サービスコード名称.
                Case 14
                    adoObj.SetString("対象_個別項目01", .対象_14_短期集中)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                ' Kinds 15, 72 and 74 share one branch, so all three store the same four
                ' day-service items in slots 01 to 04 with identical meanings.
                Case 15, 72, 74
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_個別項目01", .対象_通所_入浴)
                    adoObj.SetString("対象_個別項目02", .対象_通所_栄養改善サービス)
                    adoObj.SetString("対象_個別項目03", .対象_通所_口腔機能向上)
                    adoObj.SetString("対象_個別項目04", .対象_15_機能訓練)
                    adoObj.SetString("対象_XX_若年性認知症利用者受入加算", .対象_XX_若年性認知症利用者受入加算)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                ' Kinds 73 and 75 share slot 03 and the service-provision-system column. Only kind
                ' 73 additionally fills slots 04 and 05.
                Case 73, 75
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_個別項目03", .対象_7X_小規模多機能_事業開始時支援加算)
                    ' Kind 75 skips this block, so its slots 04 and 05 are never written by this
                    ' method.
                    If 73 = iサービス種類 Then
                        adoObj.SetString("対象_個別項目04", .対象_7X_小規模多機能_認知症加算)
                        adoObj.SetString("対象_個別項目05", .対象_7X_小規模多機能_看護職員配置加算)
                    End If
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    Exit Select
                ' Kind 16 uses the most slots, 01 through 08, three of them shared in meaning with
                ' kinds 15, 72 and 74 (slots 01 to 03).
                Case 16
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_個別項目01", .対象_通所_入浴)
                    adoObj.SetString("対象_個別項目02", .対象_通所_栄養改善サービス)
                    adoObj.SetString("対象_個別項目03", .対象_通所_口腔機能向上)
                    adoObj.SetString("対象_個別項目04", .対象_16_リハビリマネジメント)
                    adoObj.SetString("対象_個別項目05", .対象_16_短期集中リハ)
                    adoObj.SetString("対象_個別項目06", .対象_16_個別リハ)
                    adoObj.SetString("対象_個別項目07", .対象_16_認知症短期集中)
                    adoObj.SetString("対象_個別項目08", .対象_16_療法士体制強化)
                    adoObj.SetString("対象_XX_若年性認知症利用者受入加算", .対象_XX_若年性認知症利用者受入加算)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                ' Kinds 31 and 34 store only the service code and its name.
                Case 31, 34
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    Exit Select
                ' Kind 61 reuses the kind-11 member 対象_11_初回加算 for slot 03, which is the same slot
                ' kind 11 uses for it.
                Case 61
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_XX_中山間地域事業所加算", .対象_XX_中山間地域事業所加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    adoObj.SetString("対象_個別項目03", .対象_11_初回加算)
                    Exit Select
                Case 62
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域事業所加算", .対象_XX_中山間地域事業所加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                Case 63
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    adoObj.SetString("対象_個別項目01", .対象_13_資格者区分)
                    adoObj.SetString("対象_個別項目02", .対象_13_夜朝_深夜加算)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域事業所加算", .対象_XX_中山間地域事業所加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                ' Kind 64 fills slot 01 with its own item, matching how kind 14 uses slot 01.
                Case 64
                    adoObj.SetString("対象_個別項目01", .対象_64_集中リハビリ)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                ' Kinds 65 and 66 share slots 01 to 03. Slot 05 is written only when the kind is
                ' 65, and its SetString call comes before the shared ones.
                Case 65, 66
                    adoObj.SetString("対象_サービスコード", .対象_サービスコード)
                    adoObj.SetString("対象_サービスコード名称", .対象_サービスコード名称)
                    If 65 = iサービス種類 Then
                        adoObj.SetString("対象_個別項目05", .対象_65_生活機能向上グループ活動加算)
                    End If
                    adoObj.SetString("対象_個別項目01", .対象_6X_運動器機能)
                    adoObj.SetString("対象_個別項目02", .対象_6X_栄養改善)
                    adoObj.SetString("対象_個別項目03", .対象_6X_口腔機能向上)
                    adoObj.SetString("対象_XX_若年性認知症利用者受入加算", .対象_XX_若年性認知症利用者受入加算)
                    adoObj.SetString("対象_XX_サービス提供体制強化加算", .対象_XX_サービス提供体制強化加算)
                    adoObj.SetString("対象_XX_中山間地域利用者加算", .対象_XX_中山間地域利用者加算)
                    Exit Select
                End Select
            End With
        End Sub

        ''' <summary>
        ''' Looks up one option value on the record by its option name, within the branch for the
        ''' record's service kind. There are three sentinel results: "(なし)" when no record is set,
        ''' "" for a blank or "---" name, and "(不明)" when the name does not match any entry in that
        ''' kind's branch or the kind has no branch.
        ''' </summary>
        Public Function Get加減算オプション_値(ByVal i加減算_オプション名称 As String) As String
            If 実績スケジュール Is Nothing Then Return "(なし)"
            ' Both comparisons are always evaluated because Or does not short-circuit; either
            ' match returns an empty value without looking at the record.
            If "---" = i加減算_オプション名称 Or "" = i加減算_オプション名称 Then Return ""

            With 実績スケジュール
                ' Each branch compares the name against string literals in order and returns on
                ' the first match. Option names are not always member names: "対象_73_認知症" reads
                ' 対象_7X_小規模多機能_認知症加算, for example.
                Select Case fc.ToInt(.対象_サービス種類, False)
                Case 11
                    If "対象_11_二人訪問" = i加減算_オプション名称 Then Return .対象_11_二人訪問
                    If "対象_11_緊急時訪問加算" = i加減算_オプション名称 Then Return .対象_11_緊急時訪問加算
                    If "対象_11_初回加算" = i加減算_オプション名称 Then Return .対象_11_初回加算
                    If "対象_11_事業所加算" = i加減算_オプション名称 Then Return .対象_11_事業所加算
                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード
                    If "対象_サービスコード名称" = i加減算_オプション名称 Then Return .対象_サービスコード名称

                    If "対象_XX_中山間地域事業所加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域事業所加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                    Exit Select

                Case 71
                    If "対象_71_夜間訪問_２４時間通報対応加算" = i加減算_オプション名称 Then Return .対象_71_夜間訪問_２４時間通報対応加算
                    Exit Select

                Case 12
                    If "対象_12_介護職員3人" = i加減算_オプション名称 Then Return .対象_12_介護職員3人
                    If "対象_12_清拭又は部分浴" = i加減算_オプション名称 Then Return .対象_12_清拭又は部分浴
                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード
                    If "対象_サービスコード名称" = i加減算_オプション名称 Then Return .対象_サービスコード名称

                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域事業所加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域事業所加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                    Exit Select

                Case 13
                    If "対象_13_資格者区分" = i加減算_オプション名称 Then Return .対象_13_資格者区分
                    If "対象_13_夜朝_深夜加算" = i加減算_オプション名称 Then Return .対象_13_夜朝_深夜加算
                    If "対象_13_時間延長" = i加減算_オプション名称 Then Return .対象_13_時間延長

                    ' The two-person visit option is derived rather than stored, combining the
                    ' main flag with the first companion flag; the ",2" variant below does the
                    ' same with the second companion flag.
                    If "対象_13_二人訪問" = i加減算_オプション名称 Then
                        Dim f二人訪問 As Integer
                        ' Only the first character of each value is compared. For example,
                        ' 対象_13_二人訪問 "2.該当" and 対象_13_二人訪問_複１ "2.該当" give 1, so "2.該当" is
                        ' returned; if 複１ starts with "1", the result is 0 and "1.非該当" is
                        ' returned.
                        f二人訪問 = IIf(("2" = Mid(.対象_13_二人訪問, 1, 1)) And ("2" = Mid(.対象_13_二人訪問_複１, 1, 1)), 1, 0)
                        Return IIf(f二人訪問, "2.該当", "1.非該当")
                    End If

                    ' The name carries the suffix ",2" to select the second companion flag
                    ' 対象_13_二人訪問_複２ instead of 複１.
                    If "対象_13_二人訪問,2" = i加減算_オプション名称 Then
                        Dim f二人訪問 As Integer
                        f二人訪問 = IIf(("2" = Mid(.対象_13_二人訪問, 1, 1)) And ("2" = Mid(.対象_13_二人訪問_複２, 1, 1)), 1, 0)
                        Return IIf(f二人訪問, "2.該当", "1.非該当")
                    End If

                    If "対象_サービスコード名称" = i加減算_オプション名称 Then Return .対象_サービスコード名称
                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード

                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域事業所加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域事業所加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                    Exit Select

                Case 14
                    If "対象_14_短期集中" = i加減算_オプション名称 Then Return .対象_14_短期集中

                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード

                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                    Exit Select

                ' Here "対象_7X_機能訓練" is an alias: it returns the same member as "対象_15_機能訓練", so
                ' either name works for kinds 15, 72 and 74.
                Case 15, 72, 74
                    If "対象_通所_入浴" = i加減算_オプション名称 Then Return .対象_通所_入浴
                    If "対象_15_機能訓練" = i加減算_オプション名称 Then Return .対象_15_機能訓練
                    If "対象_7X_機能訓練" = i加減算_オプション名称 Then Return .対象_15_機能訓練
                    If "対象_通所_栄養改善サービス" = i加減算_オプション名称 Then Return .対象_通所_栄養改善サービス
                    If "対象_通所_口腔機能向上" = i加減算_オプション名称 Then Return .対象_通所_口腔機能向上

                    If "対象_XX_若年性認知症利用者受入加算" = i加減算_オプション名称 Then Return .対象_XX_若年性認知症利用者受入加算
                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                    Exit Select

                ' Kinds 73 and 75 share these three lookups. Kind 75 is therefore also answered
                ' for the 認知症 and 看護職員配置 names, even though Save never writes those two items for
                ' it.
                Case 73, 75
                    If "対象_73_認知症" = i加減算_オプション名称 Then Return .対象_7X_小規模多機能_認知症加算
                    If "対象_7X_事業開始支援" = i加減算_オプション名称 Then Return .対象_7X_小規模多機能_事業開始時支援加算
                    If "対象_73_看護職員配置" = i加減算_オプション名称 Then Return .対象_7X_小規模多機能_看護職員配置加算
                    Exit Select

                Case 16
                    If "対象_通所_入浴" = i加減算_オプション名称 Then Return .対象_通所_入浴
                    If "対象_16_リハビリマネジメント" = i加減算_オプション名称 Then Return .対象_16_リハビリマネジメント
                    If "対象_16_短期集中リハ" = i加減算_オプション名称 Then Return .対象_16_短期集中リハ
                    If "対象_通所_栄養改善サービス" = i加減算_オプション名称 Then Return .対象_通所_栄養改善サービス
                    If "対象_通所_口腔機能向上" = i加減算_オプション名称 Then Return .対象_通所_口腔機能向上

                    If "対象_16_個別リハ" = i加減算_オプション名称 Then Return .対象_16_個別リハ
                    If "対象_16_認知症短期集中" = i加減算_オプション名称 Then Return .対象_16_認知症短期集中
                    If "対象_16_療法士体制強化" = i加減算_オプション名称 Then Return .対象_16_療法士体制強化

                    If "対象_XX_若年性認知症利用者受入加算" = i加減算_オプション名称 Then Return .対象_XX_若年性認知症利用者受入加算
                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                    Exit Select

                ' Visual Basic Select Case does not fall through, so when none of these names
                ' matches, control leaves the Select and the function returns "(不明)", just as in
                ' branches that end with Exit Select.
                Case 31, 34
                    If "対象_3X_療養管理_薬学的管理指導" = i加減算_オプション名称 Then Return .対象_3X_療養管理_薬学的管理指導
                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード

                ' The name "対象_11_初回加算" is accepted for kind 61 as well, returning the same member
                ' that Save stores in slot 03 for this kind.
                Case 61
                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード
                    If "対象_XX_中山間地域事業所加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域事業所加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                    If "対象_11_初回加算" = i加減算_オプション名称 Then Return .対象_11_初回加算
                Case 62
                    If "対象_62_介護職員２人" = i加減算_オプション名称 Then Return .対象_62_介護職員２人
                    If "対象_12_清拭又は部分浴" = i加減算_オプション名称 Then Return .対象_12_清拭又は部分浴
                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード

                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域事業所加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域事業所加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                Case 63
                    If "対象_13_資格者区分" = i加減算_オプション名称 Then Return .対象_13_資格者区分
                    If "対象_13_夜朝_深夜加算" = i加減算_オプション名称 Then Return .対象_13_夜朝_深夜加算
                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード

                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域事業所加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域事業所加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                Case 64
                    If "対象_64_集中リハビリ" = i加減算_オプション名称 Then Return .対象_64_集中リハビリ
                    If "対象_サービスコード" = i加減算_オプション名称 Then Return .対象_サービスコード

                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                ' Kinds 65 and 66 are split here, unlike in Save. Only kind 65 answers
                ' "対象_65_アクティビティ", which maps to 対象_65_生活機能向上グループ活動加算.
                Case 65
                    If "対象_65_アクティビティ" = i加減算_オプション名称 Then Return .対象_65_生活機能向上グループ活動加算
                    If "対象_6X_運動器機能" = i加減算_オプション名称 Then Return .対象_6X_運動器機能
                    If "対象_6X_栄養改善" = i加減算_オプション名称 Then Return .対象_6X_栄養改善
                    If "対象_6X_口腔機能向上" = i加減算_オプション名称 Then Return .対象_6X_口腔機能向上

                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                ' Kind 66 answers only the three shared 6X items and the two XX items; any other
                ' name for it ends in "(不明)".
                Case 66
                    If "対象_6X_運動器機能" = i加減算_オプション名称 Then Return .対象_6X_運動器機能
                    If "対象_6X_栄養改善" = i加減算_オプション名称 Then Return .対象_6X_栄養改善
                    If "対象_6X_口腔機能向上" = i加減算_オプション名称 Then Return .対象_6X_口腔機能向上

                    If "対象_XX_サービス提供体制強化加算" = i加減算_オプション名称 Then Return .対象_XX_サービス提供体制強化加算
                    If "対象_XX_中山間地域利用者加算" = i加減算_オプション名称 Then Return .対象_XX_中山間地域利用者加算
                End Select
            End With
            ' Reached when the service kind has no branch, or when the name matched nothing in its
            ' branch; this keeps an unknown value distinct from the "" returned for "---".
            Return "(不明)"
        End Function

    End Class

    Partial Public Class c一覧_実績_加減算_月別表示_利用者毎用
    End Class

End Class

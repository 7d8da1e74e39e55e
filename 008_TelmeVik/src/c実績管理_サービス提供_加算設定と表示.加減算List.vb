' Builds the list of add-on and reduction keys that apply to one actual-service schedule record,
' choosing which flag properties to inspect by the record's numeric service kind. The function
' reads 実績スケジュール, converts its service-kind value to an integer, and runs a fixed sequence of flag
' checks for that kind, appending a key string for every flag that is set. A flag counts as set
' when its first character is "2", or "3"/"4" for graded items, and a key may carry a comma suffix
' naming the variant, such as ",3" or ",欠". The returned array follows check order and is empty,
' never Nothing, when nothing applies.
Imports TelmeVik.FcGen
Imports TelmeVik.FcFunc
Imports TelmeVik.FcControls
Imports options = TelmeVik.FcFunc.Options

Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス
#Region " サービス別個別加算設定クラス【c一覧_実績_加減算_日付別】 "

    Partial Public Class c一覧_実績_加減算_日付別

        ''' <summary>
        ''' Each key string appears at most once within any one branch, so the returned array holds
        ''' no duplicates. Keys are not always the property name: several branches emit renamed
        ''' keys, such as 対象_7X_機能訓練 or 対象_65_アクティビティ, so any code matching these strings must use
        ''' the emitted text exactly as written here.
        ''' </summary>
        Public Function Make加減算List() As String()
            ' Result starts as a zero-length array (upper bound -1), and index tracks its last
            ' valid slot. Every hit increments index and ReDim Preserve grows the array by exactly
            ' one, so after three hits index is 2 and Result.Length is 3.
            Dim Result(-1) As String, index As Integer = -1
            Dim serviceKind As Integer

            ' With no schedule loaded, the empty array is returned rather than Nothing, so the
            ' caller still gets a zero-length list it can loop over.
            If 実績スケジュール Is Nothing Then
                Return Result
            End If

            With 実績スケジュール

                ' The integer kind selects the Case below. A kind that matches none of them falls
                ' out of the Select, which has no Case Else, and yields an empty list.
                serviceKind = fc.ToInt(.対象_サービス種類, False)
                Select Case serviceKind

                    ' Within each Case the checks are independent If blocks, so one record can
                    ' emit several keys, and they appear in the order the checks are written.
                    Case 11
                        ' Each flag is tested by its first character only, so a value beginning
                        ' with "2" counts as selected whatever follows. An empty value has no
                        ' first character and never matches.
                        If "2" = Mid(.対象_11_二人訪問, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_11_二人訪問"
                        End If
                        If "2" = Mid(.対象_11_緊急時訪問加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_11_緊急時訪問加算"
                        End If
                        If "2" = Mid(.対象_11_初回加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_11_初回加算"
                        End If
                        ' The user-side mountainous-area add-on is checked in most branches below,
                        ' while the office-side one is checked only for kinds 61, 12, 62, 13 and
                        ' 63.
                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If


                    ' Kind 61 reuses the kind-11 initial-visit flag and key, so both kinds report
                    ' it as 対象_11_初回加算.
                    Case 61
                        If "2" = Mid(.対象_11_初回加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_11_初回加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域事業所加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域事業所加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If

                    ' Kinds 12 and 62 differ only in the staffing flag checked first; their
                    ' bathing, service-system and mountainous-area checks are identical and emit
                    ' the same keys.
                    Case 12

                        If "2" = Mid(.対象_12_介護職員3人, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_12_介護職員3人"
                        End If
                        If "2" = Mid(.対象_12_清拭又は部分浴, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_12_清拭又は部分浴"
                        End If
                        If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域事業所加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域事業所加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If

                    Case 62
                        If "2" = Mid(.対象_62_介護職員２人, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_62_介護職員２人"
                        End If
                        If "2" = Mid(.対象_12_清拭又は部分浴, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_12_清拭又は部分浴"
                        End If
                        If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域事業所加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域事業所加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If

                    ' Kinds 13 and 63 share one branch, so identical flags produce identical keys
                    ' for both kinds.
                    Case 13, 63
                        ' The qualification class is read as two characters. "00", "01" and "02"
                        ' are mutually exclusive, so at most one of these three keys is emitted:
                        ' "00" gives the bare key, and the other two add their code as a suffix.
                        ' Any other code, such as "03", emits nothing.
                        If "00" = Mid(.対象_13_資格者区分, 1, 2) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_13_資格者区分"
                        End If
                        If "01" = Mid(.対象_13_資格者区分, 1, 2) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_13_資格者区分,01"
                        End If
                        If "02" = Mid(.対象_13_資格者区分, 1, 2) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_13_資格者区分,02"
                        End If

                        If "2" = Mid(.対象_13_夜朝_深夜加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_13_夜朝_深夜加算"
                        End If
                        If "2" = Mid(.対象_13_時間延長, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_13_時間延長"
                        End If
                        ' Both two-person-visit keys require the parent 二人訪問 flag. With it set,
                        ' the 複１ and 複２ flags are checked independently, so one record can yield
                        ' both 対象_13_二人訪問 and 対象_13_二人訪問,2.
                        If "2" = Mid(.対象_13_二人訪問, 1, 1) Then
                            If "2" = Mid(.対象_13_二人訪問_複１, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_13_二人訪問"
                            End If
                        End If
                        If "2" = Mid(.対象_13_二人訪問, 1, 1) Then
                            If "2" = Mid(.対象_13_二人訪問_複２, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_13_二人訪問,2"
                            End If
                        End If
                        ' Here only a leading "2" is honoured for the service-system add-on.
                        ' Graded values "3" and "4" are interpreted only in the 15/72/74, 16 and
                        ' 65/66 branches.
                        If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域事業所加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域事業所加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If

                    ' The short-term intensive flag is graded: "2" gives the bare key and "3"
                    ' gives the ",3" variant. A single first character can never produce both.
                    Case 14
                        If "2" = Mid(.対象_14_短期集中, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_14_短期集中"
                        End If
                        If "3" = Mid(.対象_14_短期集中, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_14_短期集中,3"
                        End If
                        If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If


                    ' Kind 64 has its own intensive-rehabilitation flag but, like kind 14, no
                    ' office-side mountainous-area check.
                    Case 64

                        If "2" = Mid(.対象_64_集中リハビリ, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_64_集中リハビリ"
                        End If
                        If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If

                    ' Kinds 15, 72 and 74 share this branch. The serviceKind tests inside it
                    ' switch the training and service-system keys between the kind-15 variants and
                    ' the 7X variants.
                    Case 15, 72, 74

                        ' The reduction setting is searched for the character anywhere in its text
                        ' rather than at a fixed position. A value containing both 超 and 欠
                        ' therefore emits both the bare key and the ,欠 variant.
                        If 0 < InStr((.対象_XX_減算指定), "超") Then '超過サービス
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_減算指定"
                        End If
                        If 0 < InStr((.対象_XX_減算指定), "欠") Then '欠席サービス
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_減算指定,欠"
                        End If

                        ' The day-service bathing flag is shared, under the same key, with the
                        ' kind-16 branch.
                        If "2" = Mid(.対象_通所_入浴, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_通所_入浴"
                        End If
                        ' For kind 15 the training flag is graded "2"/"3" with a ",3" variant. For
                        ' 72 and 74 only "2" is recognised, and it is emitted under the 対象_7X_機能訓練
                        ' key, so a "3" there adds nothing.
                        If 15 = serviceKind Then

                            If "2" = Mid(.対象_15_機能訓練, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_15_機能訓練"
                            End If
                            If "3" = Mid(.対象_15_機能訓練, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_15_機能訓練,3"
                            End If
                        Else
                            If "2" = Mid(.対象_15_機能訓練, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_7X_機能訓練"
                            End If
                        End If
                        ' The young-onset dementia flag is checked under one shared key in the
                        ' 15/72/74, 16 and 65/66 branches.
                        If "2" = Mid(.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_若年性認知症利用者受入加算"
                        End If

                        ' The nutrition and oral-function checks use the 通所 properties here and in
                        ' kind 16, while kinds 65 and 66 read the separate 6X properties.
                        If "2" = Mid(.対象_通所_栄養改善サービス, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_通所_栄養改善サービス"
                        End If
                        If "2" = Mid(.対象_通所_口腔機能向上, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_通所_口腔機能向上"
                        End If

                        ' For kind 15 the service-system grade maps to a suffix one lower than the
                        ' flag digit: "2" gives the bare ⅠⅡⅢ key, "3" gives ,2 and "4" gives ,3.
                        If 15 = serviceKind Then
                            If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡⅢ"
                            End If
                            If "3" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2"
                            End If
                            If "4" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3"
                            End If
                        Else
                            ' For 72 and 74 only two grades exist: "2" and "3" map to the ⅠⅡ key
                            ' and its ,2 variant, and a "4" emits nothing.
                            If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡ"
                            End If
                            If "3" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡ,2"
                            End If
                        End If

                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If

                    ' Kind 16 repeats the reduction, bathing, nutrition and oral checks of the 15
                    ' branch, adds its own rehabilitation flags, and uses the two-grade ⅠⅡ
                    ' service-system keys.
                    Case 16

                        If 0 < InStr((.対象_XX_減算指定), "超") Then '超過サービス
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_減算指定"
                        End If
                        If 0 < InStr((.対象_XX_減算指定), "欠") Then '欠席サービス
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_減算指定,欠"
                        End If

                        If "2" = Mid(.対象_通所_入浴, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_通所_入浴"
                        End If

                        If "2" = Mid(.対象_16_リハビリマネジメント, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_16_リハビリマネジメント"
                        End If

                        ' This flag is graded like the kind-14 intensive flag: "2" gives the bare
                        ' key and "3" gives the ,3 variant.
                        If "2" = Mid(.対象_16_短期集中リハ, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_16_短期集中リハ"
                        End If
                        If "3" = Mid(.対象_16_短期集中リハ, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_16_短期集中リハ,3"
                        End If
                        If "2" = Mid(.対象_16_個別リハ, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_16_個別リハ"
                        End If
                        If "2" = Mid(.対象_16_認知症短期集中, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_16_認知症短期集中"
                        End If
                        If "2" = Mid(.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_若年性認知症利用者受入加算"
                        End If

                        If "2" = Mid(.対象_通所_栄養改善サービス, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_通所_栄養改善サービス"
                        End If
                        If "2" = Mid(.対象_通所_口腔機能向上, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_通所_口腔機能向上"
                        End If

                        If "2" = Mid(.対象_16_療法士体制強化, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_16_療法士体制強化"
                        End If
                        ' The same digit-minus-one suffix rule as kind 15 applies, limited to two
                        ' grades: "2" gives the bare ⅠⅡ key, "3" gives ,2, and any other digit
                        ' adds nothing.
                        If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡ"
                        End If
                        If "3" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡ,2"
                        End If

                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If

                    ' Kinds 31 and 34 check a single management-guidance flag and no
                    ' mountainous-area add-on.
                    Case 31, 34
                        If "2" = Mid(.対象_3X_療養管理_薬学的管理指導, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_3X_療養管理_薬学的管理指導"
                        End If

                    ' Kind 71 reports only the 24-hour call-response add-on.
                    Case 71
                        If "2" = Mid(.対象_71_夜間訪問_２４時間通報対応加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_71_夜間訪問_２４時間通報対応加算"
                        End If

                    ' Kinds 73 and 75 emit shortened keys that differ from the property names, and
                    ' the dementia and nurse-staffing keys carry 73 even for kind 75. A lookup
                    ' keyed on these strings must use them as written here.
                    Case 73, 75

                        ' The graded flags in this branch use "2" for the bare key and "3" for the
                        ' ,3 variant. The under-service reduction is the exception and has only
                        ' the "2" case.
                        If "2" = Mid(.対象_7X_小規模多機能_認知症加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_73_認知症"
                        End If
                        If "3" = Mid(.対象_7X_小規模多機能_認知症加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_73_認知症,3"
                        End If

                        If "2" = Mid(.対象_7X_小規模多機能_事業開始時支援加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_7X_事業開始支援"
                        End If
                        If "3" = Mid(.対象_7X_小規模多機能_事業開始時支援加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_7X_事業開始支援,3"
                        End If
                        If "2" = Mid(.対象_7X_小規模多機能_過少サービス減算あり, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_7X_過少サービス"
                        End If
                        If "2" = Mid(.対象_7X_小規模多機能_看護職員配置加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_73_看護職員配置"
                        End If
                        If "3" = Mid(.対象_7X_小規模多機能_看護職員配置加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_73_看護職員配置,3"
                        End If

                    ' Kinds 65 and 66 share the same reduction checks as the day-service branches.
                    ' The group-activity add-on is checked only for kind 65 and is emitted under
                    ' the short key 対象_65_アクティビティ.
                    Case 65, 66

                        If 0 < InStr((.対象_XX_減算指定), "超") Then '超過サービス
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_減算指定"
                        End If
                        If 0 < InStr((.対象_XX_減算指定), "欠") Then '欠席サービス
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_減算指定,欠"
                        End If

                        If 65 = serviceKind Then
                            If "2" = Mid(.対象_65_生活機能向上グループ活動加算, 1, 1) Then
                                index += 1
                                ReDim Preserve Result(index)
                                Result(index) = "対象_65_アクティビティ"
                            End If
                        End If

                        ' The three 6X programme flags are checked independently of each other, so
                        ' any combination of their keys can appear.
                        If "2" = Mid(.対象_6X_運動器機能, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_6X_運動器機能"
                        End If
                        If "2" = Mid(.対象_6X_栄養改善, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_6X_栄養改善"
                        End If
                        If "2" = Mid(.対象_6X_口腔機能向上, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_6X_口腔機能向上"
                        End If

                        If "2" = Mid(.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_若年性認知症利用者受入加算"
                        End If

                        ' Both kinds here use the two-grade scheme: "2" gives the ⅠⅡ key and "3"
                        ' gives its ,2 variant.
                        If "2" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡ"
                        End If
                        If "3" = Mid(.対象_XX_サービス提供体制強化加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_サービス提供体制強化加算ⅠⅡ,2"
                        End If
                        If "2" = Mid(.対象_XX_中山間地域利用者加算, 1, 1) Then
                            index += 1
                            ReDim Preserve Result(index)
                            Result(index) = "対象_XX_中山間地域利用者加算"
                        End If

                End Select
            End With
            ' Every path ends here. For example, kind 11 with 二人訪問 and 初回加算 both starting with "2"
            ' returns {"対象_11_二人訪問", "対象_11_初回加算"}, and an unrecognised kind returns the empty
            ' array created at the top.
            Return Result
        End Function

    End Class

#End Region

End Class

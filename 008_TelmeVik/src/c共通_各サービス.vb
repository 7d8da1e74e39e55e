''' <summary>各事業所関連</summary>
Public Class c共通_各サービス

    ''' <summary>小規模多機能用のメソッドを集めたクラス</summary>
    Public Class 小規模多機能

        ''' <summary>
        ''' サービス名から要介護度を返す
        ''' </summary>
        Public Shared Function Get要介護度(ByVal iサービス名称 As String) As String
            Dim 要介護度S() As String = {"１", "２", "３", "４", "５", "６"}
            ' Checks the full-width digits １ to ６ in that order and returns the first one found
            ' anywhere in the name, so a name containing both ２ and ５ yields "２", and a name with
            ' none of them falls through to "".
            For Each 要介護度 As String In 要介護度S
                Dim der As Integer = InStrRev(iサービス名称, 要介護度)
                If 0 < der Then
                    ' InStrRev is 1-based while Substring is 0-based, hence der - 1; the character
                    ' taken always equals the digit just searched for.
                    Return iサービス名称.Substring(der - 1, 1)
                End If
            Next
            Return ""
        End Function

        ''' <summary>
        ''' 小規模多機能サービスコードから、サービス名を返す。
        ''' </summary>
        Public Shared Function Get小規模多機能_略称_最短(ByVal iサービス名称 As String, ByVal iサービスコード As String, ByVal i小規模多機能サービス種別 As en.小規模多機能サービス種別) As String
            Dim 要介護度 As String = ""
            Dim 小規模多機能_略称 As String = ""

            ' The first two characters of the code, through fc.ToInt, choose the prefix: the 予防
            ' kind adds "予" before the digit, and any code matching none of the three branches
            ' leaves the digit part empty.
            If fc.ToInt(Mid(iサービスコード, 1, 2), False) = en.サービス種類.小規模多 Then
                要介護度 = Get要介護度(iサービス名称)
            ElseIf fc.ToInt(Mid(iサービスコード, 1, 2), False) = en.サービス種類.予防小規模多機能 Then
                要介護度 = "予" & Get要介護度(iサービス名称)
            ElseIf 77 = fc.ToInt(Mid(iサービスコード, 1, 2), False) Then
                要介護度 = Get要介護度(iサービス名称)
            End If

            ' Kinds not listed here keep the empty label, as do the three explicitly blanked ones;
            ' e.g. 訪問 with a name containing 複合型 and ３ gives "訪介・３".
            Select Case i小規模多機能サービス種別
                Case en.小規模多機能サービス種別.通所
                    小規模多機能_略称 = "通い・" & 要介護度
                Case en.小規模多機能サービス種別.訪問
                    ' Compare mode 0 is binary, so 複合型 must match exactly.
                    If 0 < InStr(iサービス名称, "複合型", 0) Then
                        小規模多機能_略称 = "訪介・" & 要介護度
                    Else
                        小規模多機能_略称 = "訪問・" & 要介護度
                    End If
                Case en.小規模多機能サービス種別.複合型サービス_訪問看護
                    小規模多機能_略称 = "訪看・" & 要介護度
                Case en.小規模多機能サービス種別.宿泊
                    小規模多機能_略称 = "宿泊・" & 要介護度
                Case en.小規模多機能サービス種別.未定義, en.小規模多機能サービス種別.初期加算, en.小規模多機能サービス種別.訪問看護特別指示減算
                    小規模多機能_略称 = ""
            End Select
            Return 小規模多機能_略称
        End Function

        ''' <summary>
        ''' 小規模多機能用のサービス名称から小規模多機能用の略称を返す
        ''' </summary>
        Public Shared Function Get小規模多機能_略称(ByVal iサービス名称 As String) As String
            ' Longer spellings are replaced before the shorter ones they contain; in particular
            ' 予防小多機能型居宅介護 must go before 小多機能型居宅介護, or the latter would match inside it and
            ' produce 予防小規模多機能.
            Dim 小規模多機能_サービス名 As String
            小規模多機能_サービス名 = Replace(iサービス名称, "小規模多機能型居宅介護", "小規模多機能")
            小規模多機能_サービス名 = Replace(小規模多機能_サービス名, "小規模多機能居宅介護", "小規模多機能")
            小規模多機能_サービス名 = Replace(小規模多機能_サービス名, "予防小多機能型居宅介護", "予防小多機能")
            小規模多機能_サービス名 = Replace(小規模多機能_サービス名, "小多機能型居宅介護", "小規模多機能")
            小規模多機能_サービス名 = Replace(小規模多機能_サービス名, "小多機能居宅介護", "小規模多機能")
            小規模多機能_サービス名 = Replace(小規模多機能_サービス名, "予小多機能型居宅", "予防小多機能")

            ' Len counts characters, so only a result of 11 or more characters is shortened
            ' further, e.g. 小規模多機能 followed by five more characters becomes 小規模 plus those five.
            If Len(小規模多機能_サービス名) > 10 Then
                小規模多機能_サービス名 = Replace(小規模多機能_サービス名, "小規模多機能", "小規模")
                小規模多機能_サービス名 = Replace(小規模多機能_サービス名, "予防小多機能", "予小規模")
            End If
            Return 小規模多機能_サービス名
        End Function

        ''' <summary>
        ''' 小規模多機能サービス種別に応じたサービス名を返す
        ''' </summary>
        Public Shared Function Get小規模多機能サービス名(ByVal enumサービス種別 As en.小規模多機能サービス種別) As String
            Dim サービス名 As String = ""
            ' The numeric prefixes fix the display order; kinds not listed, such as 未定義, return
            ' "".
            Select Case enumサービス種別
                Case en.小規模多機能サービス種別.通所
                    サービス名 = "1.通所"
                Case en.小規模多機能サービス種別.訪問
                    サービス名 = "2.訪問"
                    If fc.Is複合型サービス版_認証済み Then
                        サービス名 = "2.訪介"
                    End If
                Case en.小規模多機能サービス種別.宿泊
                    サービス名 = "3.宿泊"
                Case en.小規模多機能サービス種別.初期加算
                    サービス名 = "4.初期"
                Case en.小規模多機能サービス種別.訪問看護特別指示減算
                    サービス名 = "5.減算"
                ' Concatenating the enum with & converts it to its underlying number, so this
                ' label begins with the member's numeric value rather than a fixed digit.
                Case en.小規模多機能サービス種別.複合型サービス_訪問看護
                    サービス名 = enumサービス種別 & ".訪看"
            End Select
            Return サービス名
        End Function

        ''' <summary>
        ''' 小規模多機能サービス情報から、行に表示する略称が返る。
        ''' </summary>
        Public Shared Function Get小規模多機能サービス名_略称(ByVal サービス種類 As Integer, ByVal 小規模多機能_サービス種別 As String) As String
            ' The string form goes through Cast小規模多機能サービス種別 first, so a non-numeric or unparseable
            ' value follows that method's rules before the label is chosen.
            Return Get小規模多機能サービス名_略称(サービス種類, Cast小規模多機能サービス種別(小規模多機能_サービス種別))
        End Function

        ''' <summary>
        ''' 小規模多機能サービス情報から、行に表示する略称が返る。
        ''' </summary>
        Public Shared Function Get小規模多機能サービス名_略称(ByVal サービス種類 As Integer, ByVal 小規模多機能_サービス種別 As en.小規模多機能サービス種別) As String
            Dim 小規模多機能_略称 As String = ""

            ' Service type 77 shares the 小規模多 labels but differs for 訪問 and, below, has every 小
            ' swapped for 複, e.g. 訪問 gives "複(訪介)".
            If サービス種類 = en.サービス種類.小規模多 OrElse 77 = サービス種類 Then
                Select Case 小規模多機能_サービス種別
                    Case en.小規模多機能サービス種別.通所
                        小規模多機能_略称 = "小(通い)"
                    Case en.小規模多機能サービス種別.訪問
                        '2008/11/10 複合型追加
                        If 77 = サービス種類 Then
                            小規模多機能_略称 = "小(訪介)"
                        Else
                            小規模多機能_略称 = "小(訪問)"
                        End If
                    Case en.小規模多機能サービス種別.複合型サービス_訪問看護
                        小規模多機能_略称 = "小(訪看)"
                    Case en.小規模多機能サービス種別.宿泊
                        小規模多機能_略称 = "小(宿泊)"
                    Case en.小規模多機能サービス種別.初期加算
                        小規模多機能_略称 = "小(初期)"
                    Case en.小規模多機能サービス種別.訪問看護特別指示減算
                        小規模多機能_略称 = "小(減算)"
                End Select
                '2008/11/11 複合型修正
                If 77 = サービス種類 Then
                    小規模多機能_略称 = Replace(小規模多機能_略称, "小", "複")
                End If
                ' This runs after the prefix swap, so 未定義 always ends up as the plain service name
                ' regardless of what the Select produced.
                If 小規模多機能_サービス種別 = en.小規模多機能サービス種別.未定義 Then
                    If 77 = サービス種類 Then
                        小規模多機能_略称 = "複合型"
                    Else
                        小規模多機能_略称 = "小規模多"
                    End If
                End If
            ElseIf サービス種類 = en.サービス種類.予防小規模多機能 Then
                ' The 予防 branch has no label for 複合型サービス_訪問看護 or 訪問看護特別指示減算, so those return "",
                ' as does any other service type.
                Select Case 小規模多機能_サービス種別
                    Case en.小規模多機能サービス種別.通所
                        小規模多機能_略称 = "予小(通)"
                    Case en.小規模多機能サービス種別.訪問
                        小規模多機能_略称 = "予小(訪)"
                    Case en.小規模多機能サービス種別.宿泊
                        小規模多機能_略称 = "予小(宿)"
                    Case en.小規模多機能サービス種別.初期加算
                        小規模多機能_略称 = "予小(初)"
                End Select
            End If

            Return 小規模多機能_略称
        End Function

        ''' <summary>
        ''' 予定管理の小規模多機能行の色が識別して返すサービス種類から、小規模多機能サービス種別が返る
        ''' </summary>
        Public Shared Function 予定管理色サービス種類To小規模多機能サービス種別(ByVal 色判定用サービス種類 As Integer) As en.小規模多機能サービス種別

            ' Each pair of regular and 予防 service types collapses onto one kind, so this mapping
            ' cannot be reversed to tell them apart.
            If en.サービス種類.小規模多 = 色判定用サービス種類 OrElse en.サービス種類.予防小規模多機能 = 色判定用サービス種類 Then
                Return en.小規模多機能サービス種別.初期加算

            ElseIf en.サービス種類.訪問介護 = 色判定用サービス種類 OrElse en.サービス種類.介護予防訪問介護 = 色判定用サービス種類 Then
                Return en.小規模多機能サービス種別.訪問

            ElseIf en.サービス種類.訪問看護 = 色判定用サービス種類 Then
                Return en.小規模多機能サービス種別.複合型サービス_訪問看護

            ElseIf en.サービス種類.通所介護 = 色判定用サービス種類 OrElse en.サービス種類.介護予防通所介護 = 色判定用サービス種類 Then
                Return en.小規模多機能サービス種別.通所

            ElseIf en.サービス種類.短期生活 = 色判定用サービス種類 OrElse en.サービス種類.介護予防短期入所生活介護 = 色判定用サービス種類 Then
                Return en.小規模多機能サービス種別.宿泊
            Else
                ' Nothing for an enum return type is its zero value, so unknown types come back as
                ' whichever member equals 0.
                Return Nothing
            End If
        End Function

        ''' <summary>
        '''  小規模多機能サービス種別から、予定管理の小規模多機能行の色が識別するサービス種類に変換する
        ''' </summary>
        Public Shared Function 小規模多機能サービス種別To予定管理色サービス種類(ByVal 小規模多機能サービス種別 As en.小規模多機能サービス種別) As Integer
            ' Paired with the method above: 初期加算, 訪問, 通所 and 宿泊 survive a round trip, but
            ' 訪問看護特別指示減算 maps to 77, which the reverse method does not list and so returns
            ' Nothing.
            Select Case 小規模多機能サービス種別
                Case en.小規模多機能サービス種別.初期加算
                    Return en.サービス種類.小規模多
                Case en.小規模多機能サービス種別.訪問
                    Return en.サービス種類.訪問介護
                Case en.小規模多機能サービス種別.複合型サービス_訪問看護
                    Return en.サービス種類.訪問看護
                Case en.小規模多機能サービス種別.通所
                    Return en.サービス種類.通所介護
                Case en.小規模多機能サービス種別.宿泊
                    Return en.サービス種類.短期生活
                Case en.小規模多機能サービス種別.訪問看護特別指示減算
                    Return 77
                ' Any other kind, including 未定義, is shown with the 小規模多 color.
                Case Else
                    Return en.サービス種類.小規模多
            End Select
        End Function

        ''' <summary>
        '''  予定管理の小規模多機能行の色が識別するサービス種類をサービス種類にする
        ''' </summary>
        Public Shared Function 予定管理色サービス種類Toサービス種類(ByVal サービス種類 As Integer) As Integer
            ' The five color types map back to 小規模多, 77 is kept, and every other value, including
            ' unknown ones, is treated as 予防小規模多機能.
            Select Case サービス種類
                Case en.サービス種類.小規模多, en.サービス種類.訪問介護, en.サービス種類.通所介護, en.サービス種類.短期生活, en.サービス種類.訪問看護
                    Return en.サービス種類.小規模多
                Case 77
                    Return 77
                Case Else
                    Return en.サービス種類.予防小規模多機能
            End Select
        End Function

        ''' <summary>
        '''  小規模多機能サービス種別変換（string→en）
        ''' </summary>
        Public Shared Function Cast小規模多機能サービス種別(ByVal 対象_7X_小規模多機能_サービス種別 As String) As en.小規模多機能サービス種別
            ' The string is passed through fc.ToInt and then handled by the integer overload.
            Return Cast小規模多機能サービス種別(fc.ToInt(対象_7X_小規模多機能_サービス種別, False))
        End Function

        ''' <summary>
        '''  小規模多機能サービス種別変換（int →en）
        ''' </summary>
        Public Shared Function Cast小規模多機能サービス種別(ByVal intサービス種別 As Integer) As en.小規模多機能サービス種別
            ' Enum.Parse with a numeric string returns an enum holding that number even when no
            ' member defines it; when fc.Is小規模多機能版_認証済み is false every input becomes 未定義.
            If fc.Is小規模多機能版_認証済み Then
                Return CType([Enum].Parse(GetType(en.小規模多機能サービス種別), intサービス種別.ToString), en.小規模多機能サービス種別)
            Else
                Return en.小規模多機能サービス種別.未定義
            End If
        End Function

        ''' <summary>
        '''  内部管理サービス種類を、小規模多機能サービス種別に変換する
        ''' </summary>
        Public Shared Function Cast擬似サービス種類_To_小規模多機能サービス種別(ByVal i擬似サービス種類 As Integer) As en.小規模多機能サービス種別
            ' Unlike the integer cast, either of the two flags enables the mapping; only the four
            ' literal values 11, 13, 15 and 21 are recognised.
            If fc.Is複合型サービス版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
                If 11 = i擬似サービス種類 Then
                    Return en.小規模多機能サービス種別.訪問
                ElseIf 13 = i擬似サービス種類 Then
                    Return en.小規模多機能サービス種別.複合型サービス_訪問看護
                ElseIf 15 = i擬似サービス種類 Then
                    Return en.小規模多機能サービス種別.通所
                ElseIf 21 = i擬似サービス種類 Then
                    Return en.小規模多機能サービス種別.宿泊
                End If
            End If

            ' Reached both when neither flag is set and when the value matches none of the four.
            Return en.小規模多機能サービス種別.未定義
        End Function

    End Class

End Class

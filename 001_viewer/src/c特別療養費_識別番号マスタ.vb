''' <summary>
''' Looks up a name by identification number in a fixed table of comma-separated records (id,
''' four-digit number, unit text, optional limit text, name), matching on the record's leading id as
''' an integer.
''' </summary>
Public Class c特別療養費_識別番号マスタ

    Private Shared m特別療養費List() As String = _
                            New String() { _
                            "0001,0005,一日につき,,感染対策指導管理", _
                            "0002,0250,一日につき,,特定施設管理", _
                            "0003,0300,一日につき,,特定施設管理個室加算", _
                            "0004,0150,一日につき,,特定施設管理２人部屋加算", _
                            "0005,0250,一回につき,入所中２回まで,初期入所診療管理", _
                            "0006,0018,一日につき,,重症皮膚潰瘍管理指導", _
                            "0009,0350,一週間につき,一月に４回まで,薬剤管理指導", _
                            "0010,0050,一回につき,,特別薬剤管理指導加算", _
                            "0011,0250,一回につき,退所後１回,医学情報提供", _
                            "0031,0185,一日につき,一月に４回まで04,摂食機能療法", _
                            "0032,0220,一日につき,,精神科作業療法", _
                            "0033,0330,一週間につき,一月に４回まで,認知症老人入所精神療法", _
                            "0034,0005,一日につき,,褥瘡管理", _
                            "0035,0120,一日につき,,重度療養管理", _
                            "0039,0180,一回につき,一日に３回まで,言語聴覚療法", _
                            "0047,0126,一回につき,一日に３回まで,言語聴覚療法（減算）", _
                            "0050,0035,一回につき,,言語聴覚療法リハビリ体制強化加算", _
                            "0053,0010,一日につき,,リハビリテーション指導管理" _
        }

    Public Shared Function f_Find病名(ByVal i識別番号 As String) As String
        Dim s行 As String
        For Each s行 In m特別療養費List
            ' Val reads only the leading digits before the first comma, so "0034,..." gives 34 and
            ' an input of "34" or "0034" matches; CInt throws on non-numeric input.
            If CInt(i識別番号) = CInt(Val(s行)) Then
                ' The text after the last comma is the name, e.g. "0034,0005,一日につき,,褥瘡管理" yields
                ' "褥瘡管理".
                Return Mid(s行, InStrRev(s行, ",") + 1)
            End If
        Next
        ' An id absent from the table returns Nothing, not an empty string.
        Return Nothing
    End Function
End Class

' Declares the data shapes the cListRecord class uses for list rows and summaries: three private
' row structures, a private pairing of a print cell with its text, a public class of sheet and
' case counts, and a public row structure. The only logic is one constructor, so there is no call
' order and no shared state. Each instance holds only its own fields, which start at their type
' defaults until filled.
Partial Public Class cListRecord
    Private Structure Type様式11_一覧　'114
        ''' <summary>
        ''' The billing month is a Date here but a String in the next two structures, so code moving
        ''' values between them must convert.
        ''' </summary>
        Dim 請求年月 As Date
        Dim 保険者番号 As String
        Dim 被保番号 As String
        Dim 氏名 As String
        Dim 限度額 As Long
        Dim 単位数 As Long
        Dim 包括番号 As String
        Dim 作成区分 As String

    End Structure
    Private Structure Type様式6_8_9_一覧　'115
        Dim Is先頭行 As Boolean
        Dim 請求年月 As String
        Dim 保険者番号 As String
        Dim 被保険者番号 As String
        Dim 氏名 As String
        Dim 日数 As Int32
        Dim 外泊 As Int32
        Dim 単位数 As Long
        Dim 単価 As Long
        Dim 費用合計 As Long
        Dim 利用者負担額 As Long
        Dim 保険請求額 As Long
        Dim 保険利用者負担額 As Long
        Dim 公費請求額 As Long
        Dim 公費本人負担額 As Long
        Dim 夜間 As String
        Dim 初期加算 As String
        Dim 訓練 As String

        '2024/03/22
        Dim 特定入所者サービス費_保険請求額 As Int32
        Dim 特定入所者サービス費_利用者負担額 As Int32
        Dim 特定入所者サービス費_公費請求額 As Int32
        Dim 特定入所者サービス費_公費本人負担額 As Int32
        Dim 医療分_保険請求額 As Int32
        Dim 医療分_利用者負担額 As Int32
        Dim 医療分_公費請求額 As Int32
        Dim 医療分_公費本人負担額 As Int32
    End Structure

    Private Structure Type様式2_3_4_一覧　'116
        Dim Is先頭行 As Boolean
        Dim 利用者先頭行 As Boolean
        Dim 公費情報識別グラフ As Integer
        Dim 交換情報識別番号 As String
        Dim 要介護度 As String
        Dim 請求年月 As String
        Dim 保険者番号 As String
        Dim 被保番号 As String
        Dim 氏名 As String
        Dim 単位数 As Long
        Dim 費用合計 As Long
        Dim 利用者負担額 As Long
        Dim 保険請求額 As Long
        Dim 保険利用者負担額 As Long
        Dim 合計_限度額管理単位数_対象外 As Long
        Dim 公費請求額 As Long
        Dim 公費本人負担額 As Long
        Dim 種類 As Integer
        Dim 日数 As Int32
        Dim 計画単位数 As Int64
        Dim 限度内単位数 As Int64
        Dim 限度外単位数 As Int64
        Dim 給付単位数 As Long
        Dim 公費単位数 As Long
        Dim 単価 As Int64
        ''' <summary>
        ''' Same eight-way Int32 split as in the previous structure, with the same overflow limit
        ''' when assigned from the Long totals.
        ''' </summary>
        Dim 特定入所者サービス費_保険請求額 As Int32
        Dim 特定入所者サービス費_利用者負担額 As Int32
        Dim 特定入所者サービス費_公費請求額 As Int32
        Dim 特定入所者サービス費_公費本人負担額 As Int32
        Dim 医療分_保険請求額 As Int32
        Dim 医療分_利用者負担額 As Int32
        Dim 医療分_公費請求額 As Int32
        Dim 医療分_公費本人負担額 As Int32
    End Structure

    Partial Private Class c緊急時療養病名

    End Class
    Private Class c特定治療など
        Public pCell As c印刷_Cell
        Public text As String
        ''' <summary>
        ''' Stores both references exactly as passed, with no null check.
        ''' </summary>
        Sub New(pCell As c印刷_Cell, text As String)

            Me.pCell = pCell
            Me.text = text
        End Sub
    End Class
    Public Class c給付管理総括票 '給付管理総括票 並び順,交換情報識別番号

        Public 提出年月日 As String
        Public 居宅介護支援事業所番号 As String
        Public 居宅介護支援事業所名 As String
        Public 居宅介護支援事業所連絡先 As String
        ''' <summary>
        ''' There are 24 count fields: the other-prefecture and own-prefecture groups, each split by
        ''' visit/day service versus short stay, then by new, corrected or cancelled, then by sheets
        ''' versus cases.
        ''' </summary>
        Public 他県分_訪問通所_新規分_枚数 As Int32
        Public 他県分_訪問通所_新規分_件数 As Int32
        Public 他県分_訪問通所_修正分_枚数 As Int32
        Public 他県分_訪問通所_修正分_件数 As Int32
        Public 他県分_訪問通所_取消分_枚数 As Int32
        Public 他県分_訪問通所_取消分_件数 As Int32
        Public 他県分_短期入所_新規分_枚数 As Int32
        Public 他県分_短期入所_新規分_件数 As Int32
        Public 他県分_短期入所_修正分_枚数 As Int32
        Public 他県分_短期入所_修正分_件数 As Int32
        Public 他県分_短期入所_取消分_枚数 As Int32
        Public 他県分_短期入所_取消分_件数 As Int32

        Public 自県分_訪問通所_新規分_枚数 As Int32
        Public 自県分_訪問通所_新規分_件数 As Int32
        Public 自県分_訪問通所_修正分_枚数 As Int32
        Public 自県分_訪問通所_修正分_件数 As Int32
        Public 自県分_訪問通所_取消分_枚数 As Int32
        Public 自県分_訪問通所_取消分_件数 As Int32
        Public 自県分_短期入所_新規分_枚数 As Int32
        Public 自県分_短期入所_新規分_件数 As Int32
        Public 自県分_短期入所_修正分_枚数 As Int32
        Public 自県分_短期入所_修正分_件数 As Int32
        Public 自県分_短期入所_取消分_枚数 As Int32
        Public 自県分_短期入所_取消分_件数 As Int32
    End Class
    ''' <summary>
    ''' Unlike the other structures this one is Public, so code outside cListRecord can declare it.
    ''' Its two Date fields hold the Date default until assigned.
    ''' </summary>
    Public Structure Type様式7_旧_一覧　'117

        Dim 請求年月 As Date
        Dim 保険者番号 As String
        Dim 被保番号 As String
        Dim 氏名 As String
        Dim 氏名カナ As String
        Dim 初回加算 As String
        Dim 介護支援費 As String
        Dim 運営減算 As String
        Dim 集中減算 As String
        Dim 保険請求額 As Long
        Dim 届出年月日 As Date
        Dim 包括名称 As String
        Dim 包括番号 As String


    End Structure
End Class

Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報
    Inherits FcReports.レポート_base

#Region "デザイナ管理領域。コード エディタを使って変更しないでください。"
    ''' <summary>
    ''' These fields sit in the designer-managed region, whose header asks that it not be changed in
    ''' the code editor, so add, rename or remove controls through the report designer. They are
    ''' declared WithEvents so that handlers can attach to them with Handles clauses; dropping
    ''' WithEvents from a field breaks any such clause.
    ''' </summary>
    Private WithEvents Lbl歩行2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl歩行3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Lbl移乗1 to Lbl移乗4 are one numbered set. 座位, 移動, 排泄 and 入浴 use the same run of 1 to 4. Any
    ''' code that picks one of these labels by prefix and index depends on the suffixes staying
    ''' aligned across the groups.
    ''' </summary>
    Private WithEvents Lbl移乗1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents Txtその他 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt疾病 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt麻痺 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Lbl移乗2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl移乗3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label29 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl移乗4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label31 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl座位1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label33 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl座位2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label35 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl座位3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label37 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl座位4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label39 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl移動1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label41 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl移動2 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl移動3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label44 As DataDynamics.ActiveReports.Label
    Private WithEvents Label45 As DataDynamics.ActiveReports.Label
    Private WithEvents Label47 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl排泄1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label49 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl排泄2 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl排泄3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label52 As DataDynamics.ActiveReports.Label
    Private WithEvents Label53 As DataDynamics.ActiveReports.Label
    Private WithEvents Label55 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl入浴1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label57 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl入浴2 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl入浴3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label60 As DataDynamics.ActiveReports.Label
    Private WithEvents Label61 As DataDynamics.ActiveReports.Label
    Private WithEvents Label63 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' These fourth members of the 移動, 排泄 and 入浴 sets are declared apart from the first three but
    ''' belong to the same numbered runs.
    ''' </summary>
    Private WithEvents Lbl移動4 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl排泄4 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl入浴4 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox61 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox62 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txtご本人の気持ち_内容 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape10 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape11 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape12 As DataDynamics.ActiveReports.Shape
    ''' <summary>
    ''' The 確認状態 labels are a fixed set of three, numbered 1 to 3.
    ''' </summary>
    Private WithEvents Lblご本人の気持ち_確認状態1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label65 As DataDynamics.ActiveReports.Label
    Private WithEvents Lblご本人の気持ち_確認状態2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label67 As DataDynamics.ActiveReports.Label
    Private WithEvents Lblご本人の気持ち_確認状態3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label69 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The page has exactly eight fixed 他のサービス利用状況 boxes, numbered 1 to 8, so it has room for at
    ''' most eight entries.
    ''' </summary>
    Private WithEvents Txt他のサービス利用状況1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt他のサービス利用状況2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt他のサービス利用状況3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt他のサービス利用状況4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt他のサービス利用状況5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt他のサービス利用状況6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt他のサービス利用状況7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt他のサービス利用状況8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox68 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt家族構成_主介護者 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox70 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt利用している福祉用具 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox72 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt障害日常生活自立度 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox75 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt認知度の日常生活自立度 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox77 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt特記事項 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox73 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox79 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox80 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox81 As DataDynamics.ActiveReports.TextBox
#End Region

End Class

Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報

    Inherits FcReports.レポート_base

    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txtフリガナ As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt氏名 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt性別 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt生年月日 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt年齢 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt介護度 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt認定期間 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt住所 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TxtTel As DataDynamics.ActiveReports.TextBox

    Private WithEvents TxtFax As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt支援事業所 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt担当ケアマネジャー As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt相談者 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox28 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txtご本人との関係 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox31 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt相談日 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txtご相談内容 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox33 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txtケアマネジャーとの相談記録 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox35 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txtケアマネジャーとの相談日 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox37 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox38 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox40 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Txt体重 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox45 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox46 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox47 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox48 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox49 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox50 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox51 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox52 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox53 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox54 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox55 As DataDynamics.ActiveReports.TextBox

    Private WithEvents TextBox56 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape

    Private WithEvents Txt身長 As DataDynamics.ActiveReports.TextBox

    Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape

    Private WithEvents Shape3 As DataDynamics.ActiveReports.Shape

    Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape

    Private WithEvents Shape5 As DataDynamics.ActiveReports.Shape

    Private WithEvents Shape6 As DataDynamics.ActiveReports.Shape

    Private WithEvents Shape7 As DataDynamics.ActiveReports.Shape

    Private WithEvents Shape8 As DataDynamics.ActiveReports.Shape

    Private WithEvents Shape9 As DataDynamics.ActiveReports.Shape

    Private WithEvents Lbl寝返り1 As DataDynamics.ActiveReports.Label

    Private WithEvents Label1 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl寝返り2 As DataDynamics.ActiveReports.Label

    Private WithEvents Label3 As DataDynamics.ActiveReports.Label

    Private WithEvents Label4 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl寝返り3 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl起き上がり1 As DataDynamics.ActiveReports.Label

    Private WithEvents Label7 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl起き上がり2 As DataDynamics.ActiveReports.Label

    Private WithEvents Label9 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl起き上がり3 As DataDynamics.ActiveReports.Label

    Private WithEvents Label11 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl立ち上がり1 As DataDynamics.ActiveReports.Label

    Private WithEvents Label13 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl立ち上がり2 As DataDynamics.ActiveReports.Label

    Private WithEvents Label15 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl立ち上がり3 As DataDynamics.ActiveReports.Label

    Private WithEvents Label17 As DataDynamics.ActiveReports.Label

    Private WithEvents Lbl歩行1 As DataDynamics.ActiveReports.Label

    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
End Class

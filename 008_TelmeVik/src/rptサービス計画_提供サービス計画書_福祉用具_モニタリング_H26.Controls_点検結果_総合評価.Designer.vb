Imports System.Drawing.Printing
Imports FcReports.CLASS_IMPLEMENT_ACTIVE_REPORT

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング_H26
    Inherits FcReports.レポート_base

    Friend WithEvents TextBox77 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox78 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox80 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox81 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox82 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox83 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox91 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox92 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox93 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox94 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox101 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox102 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox109 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox110 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox116 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox117 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox118 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox119 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox28 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox32 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox33 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox34 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox35 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox36 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox40 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox41 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox42 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox43 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox44 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox48 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox49 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox50 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox51 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox52 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox56 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox57 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox58 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox59 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox60 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox84 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox85 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox86 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox87 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox88 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox95 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox96 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox97 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox98 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox99 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox100 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox103 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox104 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox105 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox106 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox107 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox108 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox111 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox112 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox113 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox114 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox115 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox120 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox121 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox122 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox123 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox124 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox125 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox126 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox127 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox142 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox145 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox146 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox148 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox149 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox150 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox151 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox152 As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' This field is Private and not WithEvents, so only code in this class reaches it and no
    ''' events are tied to it. It stays Nothing until something assigns it, so any read before that
    ''' meets a null reference.
    ''' </summary>
    Private データ_DataTable As System.Data.DataTable

End Class

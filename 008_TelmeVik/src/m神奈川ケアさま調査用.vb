''' <summary>
''' Global state: one Boolean and five strings any code may overwrite.
''' </summary>
Module m神奈川ケアさま調査用
    Public Is神奈川ケアさま As Boolean
    Public 神奈川ケアさまFK_事業所 As String
    Public 吹き出し直前_ClickObj_FK_事業所 As String
    Public 吹き出し直前_sd_FK_事業所 As String
    Public 吹き出し直前_jjV2_Key As String
    Public 吹き出し直前_jjV2_名称 As String
End Module

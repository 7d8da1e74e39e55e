''' <summary>
''' Maps one FAX contact-sheet row between the database accessor cAdo and the shared record type
''' c記録系_基本: InvokeLoadInf reads it and InvokeSaveInf writes it back. The table column 作成者 is
''' carried in the record's 報告者 field in both directions. On load, the addressee and free-text
''' columns pass through fc.s文字関係.DecodeChar, while the save path writes the record's strings as
''' they are.
''' </summary>
Public Class cデータ_日常業務_FAX連絡票
    Inherits cデータ_記録系クラス_基本

    Public 作成者 As String
    Public 作成年月日 As Date


    ''' <summary>
    ''' Builds a fresh record from the row adoobj is on. The key fields, TEL, FAX and 送信枚数 are read
    ''' as stored, and only the addressee and text columns are decoded.
    ''' </summary>
    Public Overrides Function InvokeLoadInf(ByRef adoobj As cAdo, ByVal n As Integer) As c記録系_基本

        Dim rtn As New c記録系_基本
        rtn.Seq番号 = adoobj.GetInt("Seq番号")
        rtn.更新キー = adoobj.GetString("更新キー")
        rtn.年月日 = adoobj.GetDate("年月日")
        ' The table names the author 作成者, but the record calls it 報告者. InvokeSaveInf writes the
        ' same pair back, so the two mappings must change together.
        rtn.報告者 = adoobj.GetString("作成者")
        rtn.区分 = adoobj.GetString("区分")
        rtn.宛先_種類 = adoobj.GetString("宛先_種類")
        rtn.宛先_内容 = fc.s文字関係.DecodeChar(adoobj.GetString("宛先_内容"), True)

        rtn.表題 = fc.s文字関係.DecodeChar(adoobj.GetString("表題"), True)
        rtn.内容 = fc.s文字関係.DecodeChar(adoobj.GetString("内容"), True)
        rtn.送信先 = fc.s文字関係.DecodeChar(adoobj.GetString("送信先"), True)
        rtn.担当者1 = fc.s文字関係.DecodeChar(adoobj.GetString("担当者1"), True)
        rtn.担当者2 = fc.s文字関係.DecodeChar(adoobj.GetString("担当者2"), True)
        rtn.TEL = adoobj.GetString("TEL")
        rtn.FAX = adoobj.GetString("FAX")
        rtn.送信枚数 = adoobj.GetString("送信枚数")
        rtn.レコード更新情報 = adoobj.GetDate("レコード更新情報")
        InvokeLoadInf = rtn
    End Function

    Public Overrides Sub InvokeSaveInf(ByRef adoobj As cAdo, ByVal DataS As c記録系_基本)
        adoobj.SetDate("年月日", DataS.年月日)
        adoobj.SetInt("Seq番号", DataS.Seq番号)
        adoobj.SetString("区分", DataS.区分)
        adoobj.SetString("宛先_種類", DataS.宛先_種類)
        adoobj.SetString("宛先_内容", DataS.宛先_内容)
        adoobj.SetString("作成者", DataS.報告者)
        adoobj.SetString("表題", DataS.表題)
        adoobj.SetString("内容", DataS.内容)
        adoobj.SetString("送信先", DataS.送信先)
        adoobj.SetString("担当者1", DataS.担当者1)
        adoobj.SetString("担当者2", DataS.担当者2)
        adoobj.SetString("TEL", DataS.TEL)
        adoobj.SetString("FAX", DataS.FAX)
        adoobj.SetString("送信枚数", DataS.送信枚数)
        adoobj.SetString("更新キー", DataS.更新キー)
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
End Class

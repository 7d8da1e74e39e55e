' Fills a lookup table of service code records by splitting one delimited string literal into an
' array of entries.
Partial Module m_V2ServiceCode
    Private Sub initServiceCodeTable_59()
        ' Records are separated by "/" and each holds six comma-separated fields; the trailing "/"
        ' leaves an empty last array element.
        serviceCodeTable_59 = Split("2111,短,食,　,1380,短期生活食費/2121,短,滞,ユ,1970,短期生活ユニット型個室/2122,短,滞,準,1640,短期生活ユニット型準個室/2123,短,滞,個,1150,短期生活従来型個室/2124,短,滞,多,0320,短期生活多床室/" & _
                                    "2411,短,食,　,1380,予防短期生活食費/2421,短,滞,ユ,1970,予防短期生活ユニット型個室/2422,短,滞,準,1640,予防短期生活ユニット型準個室/2423,短,滞,個,1150,予防短期生活従来型個室/2424,短,滞,多,0320,予防短期生活多床室/" & _
                                    "5111,福,食,　,1380,福祉施設食費/5121,福,滞,ユ,1970,福祉施設ユニット型個室/5122,福,滞,準,1640,福祉施設ユニット型準個室/5123,福,滞,個,1150,福祉施設従来型個室/5124,福,滞,多,0320,福祉施設多床室/", "/")
    End Sub

End Module

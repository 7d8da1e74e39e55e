Partial Module Ver4対応_サービスコード

    ' The program carries no code list for these kinds (11, 22, 23, 53): each table is set empty, so
    ' a lookup of such a code finds no row and gives no name and no units. Kind 11 holds only its
    ' add-on rows, in the order 008 reads their codes at start (Ver4対応_サービスコード.InitServiceCodeTable_11).
    Public Sub InitServiceCodeTable_11()
        国保連サービスコード.V4_ServiceCodeTable_11 = New String() {"4000,00100,緊急時訪問介護加算", _
                "4001,00200,訪問介護初回加算", _
                "4003,00100,訪問介護生活機能向上連携加算", _
                "6269,00000,訪問介護処遇改善加算Ⅰ", _
                "6270,00000,訪問介護処遇改善加算Ⅱ", _
                "6271,00000,訪問介護処遇改善加算Ⅲ", _
                "8000,00000,特別地域訪問介護加算", _
                "8100,00000,訪問介護小規模事業所加算", _
                "8110,00000,訪問介護中山間地域等提供加算"}
    End Sub
    ' Kind 22 likewise holds only the add-on rows 008 reads at start, in that order
    ' (Ver4対応_サービスコード.InitServiceCodeTable_22); their codes and units are to be checked
    ' against the 国保連 master before a claim is sent.
    Public Sub InitServiceCodeTable_22()
        国保連サービスコード.V4_ServiceCodeTable_22 = New String() {"9200,00184,短期老健送迎加算", _
                "6000,00000,短期老健緊急時治療管理２", _
                "6099,00018,短期老健サービス提供体制加算Ⅰ", _
                "6100,00012,短期老健サービス提供体制加算Ⅱ", _
                "6101,00006,短期老健サービス提供体制加算Ⅲ", _
                "6102,00000,短期老健処遇改善加算Ⅰ", _
                "6103,00000,短期老健処遇改善加算Ⅱ", _
                "6104,00000,短期老健処遇改善加算Ⅲ", _
                "6109,00120,短期老健若年性認知症利用者受入加算", _
                "6110,00060,短期老健日帰り若年性認知症利用者受入加算", _
                "6111,00240,短期老健個別リハビリ加算", _
                "6112,00024,短期老健夜勤職員配置加算", _
                "6113,00200,短期老健認知症緊急対応加算", _
                "6114,00030,短期老健リハビリ機能強化加算", _
                "6115,00076,短期老健認知症ケア加算", _
                "6116,00023,短期老健療養食加算", _
                "6117,00090,短期老健緊急短期入所受入加算", _
                "6118,00120,短期老健重度療養管理加算", _
                "6119,00060,短期老健日帰り重度療養管理加算", _
                "6120,00027,短期老健療養体制維持特別加算", _
                "6121,00511,短期老健緊急時治療管理１"}
    End Sub
    Public Sub InitServiceCodeTable_23()
        国保連サービスコード.V4_ServiceCodeTable_23 = New String() {}
    End Sub
    Public Sub InitServiceCodeTable_53()
        国保連サービスコード.V4_ServiceCodeTable_53 = New String() {}
    End Sub

End Module

Partial Module m_V2ServiceCode

    ' No code list for kinds 11 and 23 either: the tables are empty, so lookups find no row.
    Private Sub initServiceCodeTable_11()
        serviceCodeTable_11 = New String() {}
    End Sub
    Private Sub initServiceCodeTable_23()
        serviceCodeTable_23 = New String() {}
    End Sub

End Module

''' <summary>
''' Addressee part of a visiting-nurse plan or report header, numbered as en_Brivaria.訪問看護計画書_印刷種別
''' (利用者 1, 医師 2, ケアマネ 3); 0 (the office's own copy) prints no addressee.
''' </summary>
Public Enum en介護計画書印刷部分
    訪問看護 = 1
    訪問看護_報告書者 = 2
    訪問看護_報告書事業所 = 3
End Enum

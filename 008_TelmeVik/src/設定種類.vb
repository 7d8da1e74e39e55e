''' <summary>Service kind whose per-kind office name (cCashJigyosyo.GetKobetuMeisyo) heads the equipment-rental plan: 福祉用具貸与, 17.</summary>
Public Enum 設定種類
    提供票_福祉用具利用計画 = 17
End Enum

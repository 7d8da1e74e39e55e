''' <summary>
''' Shared label strings for meal times and other fluid intake. MustInherit prevents instances from
''' being created.
''' </summary>
Public MustInherit Class 食事摂取記録_定数
	Public Shared ASA_SYOKU As String = "朝食"
	Public Shared AM_OYATSU As String = "amおやつ"
	Public Shared HIRU_SYOKU As String = "昼食"
	Public Shared PM_OYATSU As String = "pmおやつ"
	Public Shared YORU_SYOKU As String = "夕食"
	Public Shared SUIBUN As String = "その他水分摂取"
End Class

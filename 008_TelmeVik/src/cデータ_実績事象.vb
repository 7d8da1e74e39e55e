' Holds one result-event record: target and end dates, the displayed event label, a work-hours
' total and three 100-slot string tables keyed by service type code. LoadData_Ado fills all of it
' from the current row of a cAdo result, turning each column name into a slot index, and the three
' getters read slots back. SaveData_Ado_居宅介護支援_加減算 writes back only part of it, so it relies on
' slots 44, 48 and 49 being loaded or set first.
Option Strict Off
Option Explicit On

Public Class cデータ_実績事象
	Inherits cデータ_基本
	Public TaisyoBi As Date
	
	Public 対象終了日 As Date '居宅療養管理指導用
	
	Public Jisyo As String '画面表示されている事象
	''' <summary>
	''' Indexed by the two-digit service code taken from a column name; indices run 0 to 99, and
	''' slots never loaded stay Nothing, which the getters return as is.
	''' </summary>
	Public TaisyoService() As String = New String(99) {} '対象サービス名
	Public 中山間事業所() As String = New String(99) {}
	Public サービス提供体制強化() As String = New String(99) {}
	
	Public 勤務延べ時間数 As Double
	
	Public Overrides Function GetDataClassType() As Type
		Return Me.GetType
	End Function
	
	Public Function GetTaisyoService(ByVal syurui As Integer) As String
		Return TaisyoService(syurui)
	End Function
	
	Public Function Get中山間事業所(ByVal syurui As Integer) As String
		Return 中山間事業所(syurui)
	End Function
	
	Public Function Getサービス提供体制強化(ByVal syurui As Integer) As String
		Return サービス提供体制強化(syurui)
	End Function
	
	Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
		
		Dim buf As String
		Dim bufServicecode As Integer
		
		更新キー = adoObj.GetString("更新キー")
		
		TaisyoBi = adoObj.GetDate("対象日")
		対象終了日 = adoObj.GetDate("対象終了日")
		Jisyo = adoObj.GetString("事象")
		勤務延べ時間数 = Val(adoObj.GetString("勤務延べ時間数"))
		
		For Each buf In New String() {"種類11_訪問介護", "種類12_訪問入浴", "種類13_訪問看護", "種類14_訪問リハ", "種類15_通所介護", "種類16_通所リハ", "種類17_用具貸与", "種類11_訪問介護", "種類21_短期生活", "種類22_短期老健", "種類23_短期医療", "種類31_療養指導", "種類32_痴呆共同", "種類33_特定施設", "種類43_サービス計画_支援費", "種類43_サービス計画_集中減算", "種類43_サービス計画_中山間地域加算", "種類43_サービス計画_特定事業所加算", "種類51_老人福祉施設", "種類46_介護予防支援", "種類61_介護予防訪問介護", "種類62_介護予防訪問入浴", "種類63_介護予防訪問看護", "種類64_介護予防訪問リハ", "種類65_介護予防通所介護", "種類66_介護予防通所リハ", "種類67_介護予防用具貸与", "種類24_介護予防短期生活", "種類25_介護予防短期老健", "種類26_介護予防短期医療", "種類34_介護予防療養指導", "種類37_介護予防痴呆共同", "種類35_介護予防特定施設", "種類72_地域密着通所介護", "種類74_介護予防地域密着通所介護", "種類73_小規模多機能", "種類75_介護予防小規模多機能"}
			' Characters 3 and 4 follow the two-character prefix, so "種類15_通所介護" gives 15.
			bufServicecode = ToInt(Mid(buf, 3, 2), False)
			' Four columns share code 43, so the suffix picks a slot of its own: 集中減算 goes to 44,
			' 中山間地域加算 to 48 and 特定事業所加算 to 49, while 支援費 stays in 43.
			If bufServicecode = 43 AndAlso InStr(buf, "集中減算") > 0 Then bufServicecode = 44
			If bufServicecode = 43 AndAlso InStr(buf, "中山間") > 0 Then bufServicecode = 48
			If bufServicecode = 43 AndAlso InStr(buf, "事業所加算") > 0 Then bufServicecode = 49
			TaisyoService(bufServicecode) = adoObj.GetString(buf)
		Next buf
		
		
		For Each buf In New String() {"種類11_中山間事業所", "種類12_中山間事業所", "種類13_中山間事業所", "種類17_中山間事業所"}
			bufServicecode = ToInt(Mid(buf, 3, 2), False)
			' Each value is also copied to the code 50 higher, so 種類12_中山間事業所 fills slots 12 and
			' 62, and the matching 介護予防 code reads the same setting.
			If bufServicecode = 11 Then
				中山間事業所(bufServicecode) = adoObj.GetString(buf)
				中山間事業所(61) = 中山間事業所(bufServicecode)
			End If
			If bufServicecode = 12 Then
				中山間事業所(bufServicecode) = adoObj.GetString(buf)
				中山間事業所(62) = 中山間事業所(bufServicecode)
			End If
			If bufServicecode = 13 Then
				中山間事業所(bufServicecode) = adoObj.GetString(buf)
				中山間事業所(63) = 中山間事業所(bufServicecode)
			End If
			If bufServicecode = 17 Then
				中山間事業所(bufServicecode) = adoObj.GetString(buf)
				中山間事業所(67) = 中山間事業所(bufServicecode)
			End If
		Next buf


        For Each buf In New String() {"種類12_サービス提供体制強化", "種類13_サービス提供体制強化", "種類14_サービス提供体制強化", "種類15_サービス提供体制強化", "種類16_サービス提供体制強化", "種類72_サービス提供体制強化", "種類73_サービス提供体制強化"}
            bufServicecode = ToInt(Mid(buf, 3, 2), False)
            If bufServicecode = 12 Then
                サービス提供体制強化(bufServicecode) = adoObj.GetString(buf)
                サービス提供体制強化(62) = サービス提供体制強化(bufServicecode)
            End If
            If bufServicecode = 13 Then
                サービス提供体制強化(bufServicecode) = adoObj.GetString(buf)
                サービス提供体制強化(63) = サービス提供体制強化(bufServicecode)
            End If
            If bufServicecode = 14 Then
                サービス提供体制強化(bufServicecode) = adoObj.GetString(buf)
                サービス提供体制強化(64) = サービス提供体制強化(bufServicecode)
            End If
            If bufServicecode = 15 Then
                サービス提供体制強化(bufServicecode) = adoObj.GetString(buf)
                サービス提供体制強化(65) = サービス提供体制強化(bufServicecode)
            End If
            If bufServicecode = 16 Then
                サービス提供体制強化(bufServicecode) = adoObj.GetString(buf)
                サービス提供体制強化(66) = サービス提供体制強化(bufServicecode)
            End If
            ' Here the offset is 2, not 50: 72 is mirrored to 74 and 73 to 75.
            If bufServicecode = 72 Then
                サービス提供体制強化(bufServicecode) = adoObj.GetString(buf)
                サービス提供体制強化(74) = サービス提供体制強化(bufServicecode)
            End If
            If bufServicecode = 73 Then
                サービス提供体制強化(bufServicecode) = adoObj.GetString(buf)
                サービス提供体制強化(75) = サービス提供体制強化(bufServicecode)
            End If
        Next buf

        Return True
		
	End Function
	
	Public Function SaveData_Ado_居宅介護支援_加減算(ByVal adoObj As cAdo) As Boolean
		
		With adoObj
			' An empty key means a new row, stamped with a fresh GUID that is kept in 更新キー so a
			' later save updates instead of appending. When a key is already set, the values go to
			' adoObj's current row, which the caller must have positioned on this record.
			If 更新キー = "" Then
				.Append()
                更新キー = System.Guid.NewGuid.ToString
                .SetString("更新キー", 更新キー)
			End If
			
			.SetDate("対象日", TaisyoBi)
			
			' Overwrites the loaded label, so this object reads as a 居宅介護支援 record afterwards.
			Jisyo = "3.居宅介護支援"
			.SetString("事象", Jisyo)
			
			' The Double is passed to SetString, which Option Strict Off allows; LoadData_Ado
			' reads it back with Val.
			.SetString("勤務延べ時間数", 勤務延べ時間数)
			
			.SetString("種類43_サービス計画_集中減算", TaisyoService(44))
			.SetString("種類43_サービス計画_中山間地域加算", TaisyoService(48))
			.SetString("種類43_サービス計画_特定事業所加算", TaisyoService(49))
			
			.Update()
			
		End With
		
		Return True
		
	End Function
End Class

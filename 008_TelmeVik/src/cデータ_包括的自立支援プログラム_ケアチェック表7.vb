''' <summary>
''' Stores one care checklist record as public fields and lays it out as a printable sheet.
''' Twenty-six care rows each carry three Boolean columns (提供, 家族, 予定). Twenty-six equipment rows
''' each carry a Boolean mark and, for some rows, a text field. Seventeen problem rows carry 有 and
''' 立案 flags next to one free-text block. The interface members create an empty record for the
''' T_アセスメント_包括的自立支援_チェック7 table and copy the user keys from a parent record. PrintKeikakusyo turns
''' the fields into positioned c印刷_Cell objects and appends them as one list to
''' m印刷処理.PrintDataListOfList.
''' </summary>
Public Class cデータ_包括的自立支援プログラム_ケアチェック表7
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有
#Region "V5対応項目 2018.01.31"

#Region "チェックフィールド群"

#Region "相談助言"
    ''' <summary>Public Enum cust定義_ケア：相談助言1 </summary>
    Public 相談助言1_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言1 </summary>
    Public 相談助言1_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言1 </summary>
    Public 相談助言1_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言2 </summary>
    Public 相談助言2_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言2 </summary>
    Public 相談助言2_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言2 </summary>
    Public 相談助言2_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言3 </summary>
    Public 相談助言3_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言3 </summary>
    Public 相談助言3_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言3 </summary>
    Public 相談助言3_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言4 </summary>
    Public 相談助言4_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言4 </summary>
    Public 相談助言4_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言4 </summary>
    Public 相談助言4_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言5 </summary>
    Public 相談助言5_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言5 </summary>
    Public 相談助言5_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：相談助言5 </summary>
    Public 相談助言5_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：書類作成1 </summary>
    Public 書類作成1_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：書類作成1 </summary>
    Public 書類作成1_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：書類作成1 </summary>
    Public 書類作成1_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応1 </summary>
    Public 問題行動対応1_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応1 </summary>
    Public 問題行動対応1_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応1 </summary>
    Public 問題行動対応1_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応2 </summary>
    Public 問題行動対応2_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応2 </summary>
    Public 問題行動対応2_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応2 </summary>
    Public 問題行動対応2_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応3 </summary>
    Public 問題行動対応3_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応3 </summary>
    Public 問題行動対応3_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応3 </summary>
    Public 問題行動対応3_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応4 </summary>
    Public 問題行動対応4_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応4 </summary>
    Public 問題行動対応4_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：問題行動対応4 </summary>
    Public 問題行動対応4_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：余暇活動1 </summary>
    Public 余暇活動1_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：余暇活動1 </summary>
    Public 余暇活動1_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：余暇活動1 </summary>
    Public 余暇活動1_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：余暇活動2 </summary>
    Public 余暇活動2_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：余暇活動2 </summary>
    Public 余暇活動2_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：余暇活動2 </summary>
    Public 余暇活動2_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備1 </summary>
    Public 環境整備1_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備1 </summary>
    Public 環境整備1_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備1 </summary>
    Public 環境整備1_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備2 </summary>
    Public 環境整備2_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備2 </summary>
    Public 環境整備2_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備2 </summary>
    Public 環境整備2_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備3 </summary>
    Public 環境整備3_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備3 </summary>
    Public 環境整備3_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備3 </summary>
    Public 環境整備3_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備4 </summary>
    Public 環境整備4_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備4 </summary>
    Public 環境整備4_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備4 </summary>
    Public 環境整備4_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備5 </summary>
    Public 環境整備5_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備5 </summary>
    Public 環境整備5_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備5 </summary>
    Public 環境整備5_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備6 </summary>
    Public 環境整備6_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備6 </summary>
    Public 環境整備6_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備6 </summary>
    Public 環境整備6_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備7 </summary>
    Public 環境整備7_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備7 </summary>
    Public 環境整備7_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備7 </summary>
    Public 環境整備7_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備8 </summary>
    Public 環境整備8_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備8 </summary>
    Public 環境整備8_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備8 </summary>
    Public 環境整備8_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備9 </summary>
    Public 環境整備9_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備9 </summary>
    Public 環境整備9_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備9 </summary>
    Public 環境整備9_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備10 </summary>
    Public 環境整備10_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備10 </summary>
    Public 環境整備10_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：環境整備10 </summary>
    Public 環境整備10_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：買物1 </summary>
    Public 買物1_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：買物1 </summary>
    Public 買物1_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：買物1 </summary>
    Public 買物1_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：買物2 </summary>
    Public 買物2_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：買物2 </summary>
    Public 買物2_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：買物2 </summary>
    Public 買物2_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：金銭管理1 </summary>
    Public 金銭管理1_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：金銭管理1 </summary>
    Public 金銭管理1_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：金銭管理1 </summary>
    Public 金銭管理1_予定 As Boolean
    ''' <summary>Public Enum cust定義_ケア：移送1 </summary>
    Public 移送1_提供 As Boolean
    ''' <summary>Public Enum cust定義_ケア：移送1 </summary>
    Public 移送1_家族 As Boolean
    ''' <summary>Public Enum cust定義_ケア：移送1 </summary>
    Public 移送1_予定 As Boolean
#End Region
#End Region
#Region "コミュニケーション用具 フィールド群"
    ''' <summary>コミュニケーション用具 補聴器 </summary>
    Public コミュニケーション用具1 As Boolean
    ''' <summary>コミュニケーション用具 眼鏡 </summary>
    Public コミュニケーション用具2 As Boolean
    ''' <summary>コミュニケーション用具 拡大鏡 </summary>
    Public コミュニケーション用具3 As Boolean
    ''' <summary>コミュニケーション用具 文字ボード </summary>
    Public コミュニケーション用具4 As Boolean
    ''' <summary>コミュニケーション用具 難聴者用電話 </summary>
    Public コミュニケーション用具5 As Boolean
    ''' <summary>コミュニケーション用具 緊急通報装置 </summary>
    Public コミュニケーション用具6 As Boolean
    ''' <summary>コミュニケーション用具 自助具 </summary>
    Public コミュニケーション用具7_自助具 As Boolean
    ''' <summary>コミュニケーション用具 自助具 </summary>
    Public コミュニケーション用具7_自助具_内容 As String
    ''' <summary>コミュニケーション用具 その他 </summary>
    Public コミュニケーション用具8_その他 As Boolean
    ''' <summary>コミュニケーション用具 その他 </summary>
    Public コミュニケーション用具8_その他_内容 As String


    ' コミュニケーション用具　予備
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備1</summary>
    Public コミュニケーション用具_予備1 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備2</summary>
    Public コミュニケーション用具_予備1_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備3</summary>
    Public コミュニケーション用具_予備2 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備4</summary>
    Public コミュニケーション用具_予備2_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備5</summary>
    Public コミュニケーション用具_予備3 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備6</summary>
    Public コミュニケーション用具_予備3_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備7</summary>
    Public コミュニケーション用具_予備4 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備8</summary>
    Public コミュニケーション用具_予備4_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備9</summary>
    Public コミュニケーション用具_予備5 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備10</summary>
    Public コミュニケーション用具_予備5_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備11</summary>
    Public コミュニケーション用具_予備6 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備12</summary>
    Public コミュニケーション用具_予備6_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備13</summary>
    Public コミュニケーション用具_予備7 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備14</summary>
    Public コミュニケーション用具_予備7_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備15</summary>
    Public コミュニケーション用具_予備8 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備16</summary>
    Public コミュニケーション用具_予備8_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備17</summary>
    Public コミュニケーション用具_予備9 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備18</summary>
    Public コミュニケーション用具_予備9_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備19</summary>
    Public コミュニケーション用具_予備10 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備20</summary>
    Public コミュニケーション用具_予備10_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備21</summary>
    Public コミュニケーション用具_予備11 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備22</summary>
    Public コミュニケーション用具_予備11_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備23</summary>
    Public コミュニケーション用具_予備12 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備24</summary>
    Public コミュニケーション用具_予備12_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備25</summary>
    Public コミュニケーション用具_予備13 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備26</summary>
    Public コミュニケーション用具_予備13_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備27</summary>
    Public コミュニケーション用具_予備14 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備28</summary>
    Public コミュニケーション用具_予備14_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備29</summary>
    Public コミュニケーション用具_予備15 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備30</summary>
    Public コミュニケーション用具_予備15_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備31</summary>
    Public コミュニケーション用具_予備16 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備32</summary>
    Public コミュニケーション用具_予備16_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備33</summary>
    Public コミュニケーション用具_予備17 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備34</summary>
    Public コミュニケーション用具_予備17_内容 As String
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備35</summary>
    Public コミュニケーション用具_予備18 As Boolean
    ''' <summary>Public Class cust文字列項目_H19：コミュニケーション用具_予備36</summary>
    Public コミュニケーション用具_予備18_内容 As String
#End Region
#Region "問題課題項目 フィールド群"

#Region "問題課題"
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：①本人の訴えや希望 新：Class cust項目_項目：17</summary>
    Public 問題課題_有_1 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：①本人の訴えや希望 新：Class cust項目_項目：18</summary>
    Public 問題課題_立案_1 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：②家族の訴えや希望 新：Class cust項目_項目：19</summary>
    Public 問題課題_有_2 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：②家族の訴えや希望 新：Class cust項目_項目：20</summary>
    Public 問題課題_立案_2 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：③医療面での指示・管理等 新：Class cust項目_項目：21</summary>
    Public 問題課題_有_3 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：③医療面での指示・管理等 新：Class cust項目_項目：22</summary>
    Public 問題課題_立案_3 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：④代替ケアの可能性 新：Class cust項目_項目：23</summary>
    Public 問題課題_有_4 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：④代替ケアの可能性 新：Class cust項目_項目：24</summary>
    Public 問題課題_立案_4 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑤移乗・移動面での問題等 新：Class cust項目_項目：25</summary>
    Public 問題課題_有_5 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑤移乗・移動面での問題等 新：Class cust項目_項目：26</summary>
    Public 問題課題_立案_5 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑥視力・聴力面での問題等 新：Class cust項目_項目：27</summary>
    Public 問題課題_有_6 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑥視力・聴力面での問題等 新：Class cust項目_項目：28</summary>
    Public 問題課題_立案_6 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑦会話能力面での問題等 新：Class cust項目_項目：29</summary>
    Public 問題課題_有_7 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑦会話能力面での問題等 新：Class cust項目_項目：30</summary>
    Public 問題課題_立案_7 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑧記憶・認知・理解力面での問題等 新：Class cust項目_項目：31</summary>
    Public 問題課題_有_8 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑧記憶・認知・理解力面での問題等 新：Class cust項目_項目：32</summary>
    Public 問題課題_立案_8 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑨性格・生活習慣面での問題等 新：Class cust項目_項目：33</summary>
    Public 問題課題_有_9 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑨性格・生活習慣面での問題等 新：Class cust項目_項目：34</summary>
    Public 問題課題_立案_9 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑩精神症状・問題行動面での問題等 新：Class cust項目_項目：35</summary>
    Public 問題課題_有_10 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑩精神症状・問題行動面での問題等 新：Class cust項目_項目：36</summary>
    Public 問題課題_立案_10 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑪生活（住）環境面での問題等 新：Class cust項目_項目：37</summary>
    Public 問題課題_有_11 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑪生活（住）環境面での問題等 新：Class cust項目_項目：38</summary>
    Public 問題課題_立案_11 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑫介護者・家族面での問題等 新：Class cust項目_項目：39</summary>
    Public 問題課題_有_12 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑫介護者・家族面での問題等 新：Class cust項目_項目：40</summary>
    Public 問題課題_立案_12 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑬掃除・洗濯面での問題等 新：Class cust項目_項目：41</summary>
    Public 問題課題_有_13 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑬掃除・洗濯面での問題等 新：Class cust項目_項目：42</summary>
    Public 問題課題_立案_13 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑭買物面での問題等 新：Class cust項目_項目：43</summary>
    Public 問題課題_有_14 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑭買物面での問題等 新：Class cust項目_項目：44</summary>
    Public 問題課題_立案_14 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑮金銭管理面での問題等 新：Class cust項目_項目：45</summary>
    Public 問題課題_有_15 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑮金銭管理面での問題等 新：Class cust項目_項目：46</summary>
    Public 問題課題_立案_15 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑯移送サービス面での問題等 新：Class cust項目_項目：47</summary>
    Public 問題課題_有_16 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑯移送サービス面での問題等 新：Class cust項目_項目：48</summary>
    Public 問題課題_立案_16 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑰その他の問題等 新：Class cust項目_項目：49</summary>
    Public 問題課題_有_17 As Boolean
    ''' <summary>Enum 問題点や解決すべき課題等 旧：Class cust項目_項目：⑰その他の問題等 新：Class cust項目_項目：50</summary>
    Public 問題課題_立案_17 As Boolean

    ''' <summary>Enum T_問題点と解決すべき課題等：具体的内容／対応するケア項目</summary>
    Public 具体的内容 As String
#End Region
#End Region
#End Region

    ''' <summary>
    ''' Returns a new, empty record built by the parameterless constructor, so it gets the default
    ''' table name and a Nothing item list. No field values of the current instance are carried
    ''' over; the parent keys are copied separately by SetParamaterTo関連データAt新規作成時.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_包括的自立支援プログラム_ケアチェック表7
    End Function

    ''' <summary>
    ''' Seeds a newly created record with the identifying values of its parent. ParentData must be
    ''' an Abstractデータ_アセスメント_包括的自立支援プログラム or a derived type: DirectCast throws InvalidCastException
    ''' for any other type, and a Nothing parent fails with NullReferenceException at the first
    ''' member read inside the With block. Only these three key fields are written; every check flag
    ''' and text field is left untouched.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' ParentDataに受付データがセットされているのでparentDataから対応するキーをコピー
        With DirectCast(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
            Me.FK_利用者 = .FK_利用者
            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名
        End With
    End Sub


    ''' <summary>
    ''' Uses GetType on the instance rather than naming this class, so a derived class that inherits
    ''' this override still reports its own runtime type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Passes Nothing as the item list and fixes the table name. Createデータインスタンス goes through this
    ''' constructor, so the name written here is the one every new record from that path is created
    ''' with.
    ''' </summary>
    Sub New()
        Me.New(Nothing, "T_アセスメント_包括的自立支援_チェック7")
    End Sub
    ''' <summary>
    ''' Hands both arguments unchanged to the base constructor and initialises nothing itself. All
    ''' Boolean fields therefore start as False and all String fields as Nothing until something
    ''' assigns them.
    ''' </summary>
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Builds the whole sheet as a flat list of c印刷_Cell objects with absolute coordinates and
    ''' hands that list over at the end; nothing is drawn inside this method. The layout uses
    ''' fixed-size rows, so most positions are sums of a few constants: the care block spans x
    ''' 0–990, the equipment block spans 990–1710, and the lower problem block spans 0–1710.
    ''' KihonData supplies only the user name shown in the header. Cells are added in creation
    ''' order, with outline cells created before the text and mark cells placed over them.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim 印刷Cell As c印刷_Cell
        Dim 印刷セルList As New List(Of c印刷_Cell)

        ' XSTART is the left edge of every block. YSTART is the top of the title row and is moved
        ' down by 100 once, before the table starts.
        Dim XSTART As Integer = 0
        Dim YSTART As Integer = 100
        ' ypos is set once, to the top of the table's header row, and is passed to
        ' Print包括的自立支援Header. Every later top in the method is computed as an offset from it.
        Dim ypos As Integer
        ' temp is reused for two wrapped texts. Each use reassigns it from MakeSentence, so its
        ' initial one-element value is never read.
        Dim temp() As String = {""}
        ' KoutenNum is the combined width of the care label and detail columns. It is set to 720
        ' inside the header cell setup below and feeds column positions across the whole sheet.
        Dim KoutenNum As Integer

        ' TateWidth is the height of one care or equipment row. MOJI_TATE_SAIDAI1 is the row
        ' count: 5 + 1 + 4 + 2 + 10 + 2 + 1 + 1 = 26 care rows, which also equals 8 named plus 18
        ' spare equipment rows. Both halves therefore end at ypos + 80 + 26 × 40 = ypos + 1120.
        Dim TateWidth As Integer = 40
        Dim MOJI_TATE_SAIDAI1 As Integer = 26

        '------------------------------------------
        'ヘッダー部
        '------------------------------------------
        '画面タイトル
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' The title is centred across the full width of 1580. The program name below shares its
        ' top row at x 1300–1600, so the two cells overlap on the right, and the centred title
        ' text must stay short enough to clear that area.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = XSTART
            .top = YSTART
            .height = 60
            .width = 1580
        End With

        'プログラム名
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = XSTART + 1300
            .top = YSTART
            .height = 60
            .width = 300
        End With

        '技術項目
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' The section heading sits 100 below the title at x 0 with width 900. The user-name cell
        ' is derived from it next.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "７．心理・社会面等に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = XSTART
            .top = YSTART + 100
            .height = 60
            .width = 900
        End With

        '利用者氏名
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.右, 1)
        ' Only Text1 is changed after the copy. The name cell's font, size and frame settings are
        ' whatever CellCopy carries over from the heading cell, and its position is whatever
        ' CellCopy derives for the 右 direction.
        With 印刷Cell
            .Text1 = "要介護者等の氏名：" & KihonData.利用者氏名
        End With


        '------------------------------------------
        '左上大項目
        '------------------------------------------
        YSTART = YSTART + 100
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' After YSTART moves to 200, this cell's top of YSTART + 80 = 280 is also stored in ypos,
        ' making it the header row of the table. Its width of 720 covers the label and detail
        ' columns of the care block. The shared column headings are added by Print包括的自立支援Header
        ' from the same ypos.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = XSTART
            .top = YSTART + 80
            ypos = YSTART + 80
            .height = 80
            KoutenNum = 720           '通常の場合
            .width = KoutenNum
        End With

        '上部項目は共通なのでここから呼び出し　********************************
        Call Print包括的自立支援Header(ypos, TateWidth, MOJI_TATE_SAIDAI1, 印刷Cell, 印刷セルList)
        '**********************************************************************


        Dim tochiX1 As Integer = 1710

        '------------------------------------------
        '左上枠
        '------------------------------------------
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' Thick outline (FrameBold 10) of the care block. Its width, KoutenNum + 270 = 990, is the
        ' detail end at 720 plus the 提供 (90), 家族 (90), a 10-unit gap and 予定 (80) columns. The
        ' copies below add one outlined band per care category. Their heights of 5, 1, 4, 2, 10,
        ' 2, 1 and 1 rows must match the category label heights and the number of detail rows in
        ' each category, or the bands will cut across rows.
        With 印刷Cell
            .NoFrame = False
            .FrameBold = 10
            .left = XSTART
            .top = ypos
            .height = 80
            .width = KoutenNum + 270
        End With

        '------------------------------------------
        '内容を罫線で囲む
        '------------------------------------------
        '相談・助言
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 5
        '書類作成
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 1
        '問題行動への対応
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 4
        '余暇活動
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 2
        '環境整備
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 10
        '買物
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 2
        '金銭管理
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 1
        '移送
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 1

        '------------------------------------------
        '右上枠
        '------------------------------------------
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' Matching outline for the equipment block, running from x 990 to tochiX1 (1710), so its
        ' width is 1710 − 990 = 720: an 80-wide vertical caption, a 520-wide name column and a
        ' 120-wide mark column. One copy of 26 rows (1040) tall is then added beneath it, so it
        ' ends level with the care block.
        With 印刷Cell
            .NoFrame = False
            .FrameBold = 10
            .left = XSTART + KoutenNum + 270
            .top = ypos
            .height = 80
            .width = tochiX1 - (KoutenNum + 270)
        End With

        '------------------------------------------
        '右上項目で枠を作る
        '------------------------------------------
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = TateWidth * 26

        '------------------------------------------
        ' 共有項目部から始める
        '------------------------------------------
        Dim KomokuK1 As Integer
        '------------------------------------------
        '左上項目
        '------------------------------------------
        '相談　助言
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' Category labels in the left column. Each label is a single tall cell whose height equals
        ' its number of detail rows, so each label starts where the previous heights end. For
        ' example, 書類作成 starts 5 × 40 = 200 below the top of 相談・助言. Text1 to Text3 give this
        ' five-row label three stacked lines.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "相　　　談"
            .Text2 = "　　・　　"
            .Text3 = "助　　　言"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = XSTART
            .top = ypos + 80
            .height = TateWidth * 5
            ' KomokuK1 (200) is the label column width. The detail column starts at this x and is
            ' KoutenNum − KomokuK1 = 520 wide, a width later reused for the equipment name column.
            KomokuK1 = 200
            .width = KomokuK1
        End With

        '書類作成
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "書類作成"
        印刷Cell.height = TateWidth * 1
        '問題行動への対応
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "問題行動"
        印刷Cell.Text2 = "への対応"
        印刷Cell.height = TateWidth * 4
        '余暇活動
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "余暇活動"
        印刷Cell.height = TateWidth * 2
        '環境整備
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "環境整備"
        印刷Cell.height = TateWidth * 10
        '買物
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "買　　　物"
        印刷Cell.height = TateWidth * 2
        '金銭管理
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "金銭管理"
        印刷Cell.height = TateWidth * 1
        '移送
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "移　　　送"
        印刷Cell.height = TateWidth * 1

        '------------------------------------------
        '右上 タイトル
        '------------------------------------------
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' First of the 26 one-row detail labels (font size 8, left-aligned), spanning x 200–720.
        ' The copies that follow go downward, and their order defines the rows. The n-th label
        ' corresponds to index n of each care mark array below: 0–4 相談・助言, 5 書類作成, 6–9 問題行動, 10–11
        ' 余暇活動, 12–21 環境整備, 22–23 買物, 24 金銭管理 and 25 移送. Inserting a row means changing this
        ' order, the arrays and the category heights together.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "本を読む、手紙の代読・代筆"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = XSTART + KomokuK1
            .top = ypos + 80
            .height = TateWidth * 1
            .width = KoutenNum - KomokuK1
        End With
        '内容
        '日常会話、声かけ
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "日常会話、声かけ"

        'ナースコールの受理対応
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "ナースコールの受理対応"

        '助言、指導、
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "助言、指導、励まし、カウンセリング"

        '家族への連絡・調整・情報収集
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "家族への連絡・対応・調整・情報収集"

        '申請書類の記入・提出
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "申請書類の記入・提出"

        '徘徊への対応、探索
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "徘徊への対応、探索"

        '不潔行為への対応
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "不潔行為への対応"

        '暴力行為・暴言への対応
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "暴力行為・暴言への対応"

        'その他の問題行動への対応
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "その他の問題行動への対応"

        '散歩の付き添い
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "散歩の付き添い"

        'レク活動中の援助
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "クラブ・レク活動中の援助"

        '寝具整頓、ベッドメーキング等
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "寝具整頓、ベッドメーキング等"

        '寝具・リネン交換
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "寝具・リネン交換"

        '布団を干す
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "布団を干す"

        '居室内の掃除、ゴミ捨て
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "居室内の掃除、ゴミ捨て"

        '私物：花の手入れ・動物の世話等
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "私物：花の手入れ・動物の世話等"

        '衣服・日用品の整理整頓
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "衣服・日用品の整理整頓"

        '衣服の修理・繕い
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "衣服の修理・繕い"

        '補助器具（私物）の管理
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "補助器具（私物）の管理"

        '洗濯物を集める、運ぶ
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "洗濯物を集める・運ぶ"

        '洗濯する、干す、たたむ
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "洗濯する、干す、たたむ"

        '買物の付き添い
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "買物の付き添い"

        '買物、依頼の物品購入
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "買物、依頼の物品購入"

        '現金管理、支払い等の代行
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "現金管理、支払い等の代行"

        '送迎車の運転
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "送迎車の運転"


        'ケア項目に対応するbool配列
        Dim kyotuArray(25) As Boolean
        ' Collects the 提供 flags into an array indexed in detail-label order, so one loop can fill
        ' the whole column. Dim kyotuArray(25) declares an upper bound of 25, which gives 26
        ' elements, one per care row.
        kyotuArray(0) = 相談助言1_提供
        kyotuArray(1) = 相談助言2_提供
        kyotuArray(2) = 相談助言3_提供
        kyotuArray(3) = 相談助言4_提供
        kyotuArray(4) = 相談助言5_提供
        kyotuArray(5) = 書類作成1_提供
        kyotuArray(6) = 問題行動対応1_提供
        kyotuArray(7) = 問題行動対応2_提供
        kyotuArray(8) = 問題行動対応3_提供
        kyotuArray(9) = 問題行動対応4_提供
        kyotuArray(10) = 余暇活動1_提供
        kyotuArray(11) = 余暇活動2_提供
        kyotuArray(12) = 環境整備1_提供
        kyotuArray(13) = 環境整備2_提供
        kyotuArray(14) = 環境整備3_提供
        kyotuArray(15) = 環境整備4_提供
        kyotuArray(16) = 環境整備5_提供
        kyotuArray(17) = 環境整備6_提供
        kyotuArray(18) = 環境整備7_提供
        kyotuArray(19) = 環境整備8_提供
        kyotuArray(20) = 環境整備9_提供
        kyotuArray(21) = 環境整備10_提供
        kyotuArray(22) = 買物1_提供
        kyotuArray(23) = 買物2_提供
        kyotuArray(24) = 金銭管理1_提供
        kyotuArray(25) = 移送1_提供

        '提供欄
        Dim i As Integer
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' The first mark cell of each column is built explicitly with its position, and the loop
        ' derives the other 25 from it. A True flag assigns ○; for a False flag the code assigns
        ' no text.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If kyotuArray(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' KomokuK1 + (KoutenNum − KomokuK1) reduces to KoutenNum, so the 提供 column starts at
            ' 720, directly after the detail column, and spans 720–810.
            .left = XSTART + KomokuK1 + (KoutenNum - KomokuK1)
            .top = ypos + 80
            .height = TateWidth * 1
            .width = 90
        End With
        ' Starts at 1 because index 0 was handled above. kyotuArray.Length − 1 is 25, so 25 more
        ' cells are derived, for a total of 26 that match the detail rows. The bound follows the
        ' array length, so resizing the array changes how many rows this column gets.
        For i = 1 To kyotuArray.Length - 1
            印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
            If kyotuArray(i) Then
                印刷Cell.Text1 = "○"
            End If
        Next
        'ケア項目に対応するbool配列
        kyotuArray = New Boolean(25) {}
        ' A new array replaces the previous one for the 家族 column. All 26 elements are assigned,
        ' so the False defaults from New Boolean(25) {} never reach the printout.
        kyotuArray(0) = 相談助言1_家族
        kyotuArray(1) = 相談助言2_家族
        kyotuArray(2) = 相談助言3_家族
        kyotuArray(3) = 相談助言4_家族
        kyotuArray(4) = 相談助言5_家族
        kyotuArray(5) = 書類作成1_家族
        kyotuArray(6) = 問題行動対応1_家族
        kyotuArray(7) = 問題行動対応2_家族
        kyotuArray(8) = 問題行動対応3_家族
        kyotuArray(9) = 問題行動対応4_家族
        kyotuArray(10) = 余暇活動1_家族
        kyotuArray(11) = 余暇活動2_家族
        kyotuArray(12) = 環境整備1_家族
        kyotuArray(13) = 環境整備2_家族
        kyotuArray(14) = 環境整備3_家族
        kyotuArray(15) = 環境整備4_家族
        kyotuArray(16) = 環境整備5_家族
        kyotuArray(17) = 環境整備6_家族
        kyotuArray(18) = 環境整備7_家族
        kyotuArray(19) = 環境整備8_家族
        kyotuArray(20) = 環境整備9_家族
        kyotuArray(21) = 環境整備10_家族
        kyotuArray(22) = 買物1_家族
        kyotuArray(23) = 買物2_家族
        kyotuArray(24) = 金銭管理1_家族
        kyotuArray(25) = 移送1_家族

        '家族欄
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If kyotuArray(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 家族 column starts at 720 + 90 = 810 and ends at 900.
            .left = XSTART + KomokuK1 + (KoutenNum - KomokuK1) + 90
            .top = ypos + 80
            .height = TateWidth * 1
            .width = 90
        End With
        For i = 1 To kyotuArray.Length - 1
            印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
            If kyotuArray(i) Then
                印刷Cell.Text1 = "○"
            End If
        Next

        'ケア項目に対応するbool配列
        kyotuArray = New Boolean(25) {}
        ' 予定 flags, in the same index order as the two previous columns.
        kyotuArray(0) = 相談助言1_予定
        kyotuArray(1) = 相談助言2_予定
        kyotuArray(2) = 相談助言3_予定
        kyotuArray(3) = 相談助言4_予定
        kyotuArray(4) = 相談助言5_予定
        kyotuArray(5) = 書類作成1_予定
        kyotuArray(6) = 問題行動対応1_予定
        kyotuArray(7) = 問題行動対応2_予定
        kyotuArray(8) = 問題行動対応3_予定
        kyotuArray(9) = 問題行動対応4_予定
        kyotuArray(10) = 余暇活動1_予定
        kyotuArray(11) = 余暇活動2_予定
        kyotuArray(12) = 環境整備1_予定
        kyotuArray(13) = 環境整備2_予定
        kyotuArray(14) = 環境整備3_予定
        kyotuArray(15) = 環境整備4_予定
        kyotuArray(16) = 環境整備5_予定
        kyotuArray(17) = 環境整備6_予定
        kyotuArray(18) = 環境整備7_予定
        kyotuArray(19) = 環境整備8_予定
        kyotuArray(20) = 環境整備9_予定
        kyotuArray(21) = 環境整備10_予定
        kyotuArray(22) = 買物1_予定
        kyotuArray(23) = 買物2_予定
        kyotuArray(24) = 金銭管理1_予定
        kyotuArray(25) = 移送1_予定

        '予定　欄
        Dim KomokuM1 As Integer
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If kyotuArray(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 予定 column starts 10 units after the 家族 column ends (720 + 180 + 10 = 910) and is
            ' only 80 wide, so it ends at 990. KomokuM1 records that right edge, 910 + 80 = 990,
            ' and every x position in the equipment block is built from it. Changing either width
            ' here means changing KomokuM1's formula as well.
            .left = XSTART + KomokuK1 + (KoutenNum - KomokuK1) + 180 + 10
            KomokuM1 = XSTART + KomokuK1 + (KoutenNum - KomokuK1) + 180 + 10 + 80
            .top = ypos + 80
            .height = TateWidth * 1
            .width = 80
        End With

        For i = 1 To kyotuArray.Length - 1
            印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
            If kyotuArray(i) Then
                印刷Cell.Text1 = "○"
            End If
        Next

        '品名
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' An empty outlined cell, 80 wide and 26 rows (1040) tall, at x 990. It forms the box for
        ' the vertical caption, whose characters are overlaid on it without frames.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = KomokuM1
            .top = ypos + 80
            .height = TateWidth * 26
            .width = 80
        End With

        'コミュニケーション等用具
        Dim space As String = "コミュニケ｜ション等用具"
        ' MakeSentence is called with 1 as its second argument on a 12-character caption, and the
        ' code then reads exactly 12 lines (indexes 1 to 12), one per 35-unit row. ReDim Preserve
        ' temp(12) guarantees that indexes up to 12 exist: missing elements become Nothing and
        ' anything beyond index 12 is dropped.
        temp = m印刷処理.MakeSentence(space, 1, vbCrLf, False)
        ReDim Preserve temp(12)

        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.同位置, 1)
        ' This cell is copied with 同位置 onto the empty box, then given no frame, a 35-unit line
        ' height and a 10-unit inset from the box's top and left. The 12 lines take 12 × 35 = 420
        ' units, well inside the 1040-high box.
        With 印刷Cell
            .Text1 = temp(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = ypos + 80 + 10
            .left = KomokuM1 + 10
            .NoFrame = True
        End With
        ' Indexes 2 to 12 follow. Because temp was resized to 12, a caption that yields fewer
        ' lines prints empty cells instead of raising an index error.
        For i = 2 To 12
            印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
            印刷Cell.Text1 = temp(i)
        Next


        '補聴器
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' Equipment names, one 40-unit row each, starting at x 1070 (KomokuM1 + 80) with the same
        ' 520 width as the care detail labels. Eight named rows are followed by 18 rows that show
        ' only the spare text fields, so the column has 26 rows and lines up with the care rows.
        ' The 自助具 and その他 rows prepend a fixed label using &, which treats a Nothing field as an
        ' empty string. The spare rows assign their fields to Text1 directly.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "補聴器"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = KomokuM1 + 80
            .top = ypos + 80
            .height = TateWidth * 1
            .width = KoutenNum - KomokuK1
        End With

        '眼鏡
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "眼鏡"

        '拡大鏡（ルーペ）
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "拡大鏡（ルーペ）"

        '文字ボード
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "文字ボード"

        '難聴者用電話
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "難聴者用電話"

        '緊急通報装置（電話）
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "緊急通報装置（電話）"

        '自助具
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "自助具:" & コミュニケーション用具7_自助具_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "その他:" & コミュニケーション用具8_その他_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備1_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備2_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備3_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備4_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備5_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備6_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備7_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備8_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備9_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備10_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備11_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備12_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備13_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備14_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備15_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備16_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備17_内容

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = コミュニケーション用具_予備18_内容



        'コミュニケーション用具に対応するbool配列
        kyotuArray = New Boolean(25) {}
        ' Equipment flags in printed order: indexes 0–7 are the eight named items and 8–25 are
        ' spares 1–18. The array again has 26 elements, so the loop below produces exactly as many
        ' mark cells as there are name rows.
        kyotuArray(0) = コミュニケーション用具1
        kyotuArray(1) = コミュニケーション用具2
        kyotuArray(2) = コミュニケーション用具3
        kyotuArray(3) = コミュニケーション用具4
        kyotuArray(4) = コミュニケーション用具5
        kyotuArray(5) = コミュニケーション用具6
        kyotuArray(6) = コミュニケーション用具7_自助具
        kyotuArray(7) = コミュニケーション用具8_その他
        kyotuArray(8) = コミュニケーション用具_予備1
        kyotuArray(9) = コミュニケーション用具_予備2
        kyotuArray(10) = コミュニケーション用具_予備3
        kyotuArray(11) = コミュニケーション用具_予備4
        kyotuArray(12) = コミュニケーション用具_予備5
        kyotuArray(13) = コミュニケーション用具_予備6
        kyotuArray(14) = コミュニケーション用具_予備7
        kyotuArray(15) = コミュニケーション用具_予備8
        kyotuArray(16) = コミュニケーション用具_予備9
        kyotuArray(17) = コミュニケーション用具_予備10
        kyotuArray(18) = コミュニケーション用具_予備11
        kyotuArray(19) = コミュニケーション用具_予備12
        kyotuArray(20) = コミュニケーション用具_予備13
        kyotuArray(21) = コミュニケーション用具_予備14
        kyotuArray(22) = コミュニケーション用具_予備15
        kyotuArray(23) = コミュニケーション用具_予備16
        kyotuArray(24) = コミュニケーション用具_予備17
        kyotuArray(25) = コミュニケーション用具_予備18

        'コミュニケーション用具欄
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If kyotuArray(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The mark column starts at 990 + 80 + 520 = 1590 and is 120 wide, so it ends at 1710
            ' = tochiX1, the right edge of the outline drawn earlier.
            .left = KomokuM1 + 80 + (KoutenNum - KomokuK1)
            .top = ypos + 80
            .height = TateWidth * 1
            .width = 120
        End With
        For i = 1 To kyotuArray.Length - 1
            印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
            If kyotuArray(i) Then
                印刷Cell.Text1 = "○"
            End If
        Next

        '------------------------------------------
        '問題点・課題 タイトル
        '------------------------------------------
        '左上大項目
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' The problem section starts directly below the 26 care rows, at ypos + 80 + 40 × 26 =
        ' ypos + 1120. This first cell is the full-width (1710) caption row. The cells copied from
        ' it form the column headers: 問題点 (540), 有 (80), 立案 (120) and the content header, whose
        ' width of tochiX1 − 740 = 970 is what remains after 540 + 80 + 120.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = XSTART
            .top = ypos + 80 + TateWidth * MOJI_TATE_SAIDAI1
            .height = 40
            .width = tochiX1
        End With

        '問題点や解決すべき問題等へ
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "問題点や解決すべき課題等"
        印刷Cell.width = 540

        '有
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.右, 1)
        印刷Cell.Text1 = "有"
        印刷Cell.width = 80

        '立案
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.右, 1)
        印刷Cell.Text1 = "立案"
        印刷Cell.width = 120

        '具体的内容／対応するケア項目
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.右, 1)
        印刷Cell.Text1 = "具体的内容／対応するケア項目"
        印刷Cell.width = tochiX1 - 740
        'ケア

        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = ""
        印刷Cell.height = (TateWidth + 10) * 17


        '------------------------------------------
        '左上枠　大ブロック１
        '------------------------------------------
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' Thick outline over the caption and header rows; its height of 80 is two 40-unit rows. A
        ' copy beneath it covers 17 problem rows of 50 units each (TateWidth + 10), 850 in total.
        ' The content-column cell copied just above has the same 850 height, so both end on the
        ' same line.
        With 印刷Cell
            .NoFrame = False
            .FrameBold = 10
            .left = XSTART
            .top = ypos + 80 + TateWidth * MOJI_TATE_SAIDAI1
            .height = 80
            .width = tochiX1
        End With


        '----------------------------------
        ' 具体的内容
        '---------------------------------
        '内容をコピー **************************
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.height = (TateWidth + 10) * 17

        ' The free text is split by MakeSentence with 25 as its second argument and CRLF as the
        ' separator. ReDim Preserve temp(16) keeps indexes up to 16, so at most 16 lines (indexes
        ' 1–16) print and any further lines are dropped. Shorter text is padded with Nothing
        ' elements, so the loop below can read every index without an index error.
        Dim honT As String = 具体的内容
        temp = m印刷処理.MakeSentence(honT, 25, vbCrLf, False)
        ReDim Preserve temp(16)

        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.同位置, 1)
        With 印刷Cell
            .Text1 = temp(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            ' The text lines start 90 below the section top (80 for the header rows plus a 10-unit
            ' margin) and 10 inside the content column, which begins at 540 + 80 + 120 = 740.
            ' Sixteen lines of 35 units take 560 of the 850 available.
            .top = ypos + 80 + TateWidth * MOJI_TATE_SAIDAI1 + 90
            .left = XSTART + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For i = 2 To 16
            印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
            印刷Cell.Text1 = temp(i)
        Next
        '**************************************

        '本人
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' Seventeen problem labels, each 50 units tall (TateWidth + 10) and 540 wide, starting
        ' under the two header rows. Their order defines indexes 0–16 of the 有 and 立案 arrays
        ' below: label ① is index 0 and label ⑰ is index 16.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = XSTART
            .top = ypos + 80 + TateWidth * MOJI_TATE_SAIDAI1 + 80
            .height = TateWidth + 10
            .width = 540
        End With

        '家族
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "②家族の訴えや希望"

        '医療面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "③医療面での指示・管理等"

        '代替ケア
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "④代替ケアの可能性"

        '移乗・移動面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑤移乗・移動面での問題等"

        '視力・聴力面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑥視力・聴力面での問題等"

        '会話能力面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑦会話能力面での問題等"

        '記憶・認知・理解力面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑧記憶・認知・理解力面での問題等"

        '性格・生活習慣面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑨性格・生活習慣面での問題等"

        '精神症状・問題行動面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑩精神症状・問題行動面での問題等"

        '生活（住）環境面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑪生活（住）環境面での問題等"

        '介護者・家族面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑫介護者・家族面での問題等"

        '掃除・洗濯面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑬掃除・洗濯面での問題等"

        '買物面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑭買物面での問題等"

        '金銭管理面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑮金銭管理面での問題等"

        '移送サービス面
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑯移送サービス面での問題等"

        'その他
        印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
        印刷Cell.Text1 = "⑰その他の問題等"

        '問題課題 有に対応するbool配列
        kyotuArray = New Boolean(16) {}
        ' New Boolean(16) {} holds 17 elements, one per problem row, and each index is the row's
        ' circled number minus 1.
        kyotuArray(0) = 問題課題_有_1
        kyotuArray(1) = 問題課題_有_2
        kyotuArray(2) = 問題課題_有_3
        kyotuArray(3) = 問題課題_有_4
        kyotuArray(4) = 問題課題_有_5
        kyotuArray(5) = 問題課題_有_6
        kyotuArray(6) = 問題課題_有_7
        kyotuArray(7) = 問題課題_有_8
        kyotuArray(8) = 問題課題_有_9
        kyotuArray(9) = 問題課題_有_10
        kyotuArray(10) = 問題課題_有_11
        kyotuArray(11) = 問題課題_有_12
        kyotuArray(12) = 問題課題_有_13
        kyotuArray(13) = 問題課題_有_14
        kyotuArray(14) = 問題課題_有_15
        kyotuArray(15) = 問題課題_有_16
        kyotuArray(16) = 問題課題_有_17

        '有欄
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If kyotuArray(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 有 column sits at x 540, directly right of the labels, with the same top and the
            ' same 50-unit row height, so each mark lands in its problem row. This cell plus the
            ' loop's 16 copies give 17 cells in total.
            .left = XSTART + 540
            .top = ypos + 80 + TateWidth * MOJI_TATE_SAIDAI1 + 80
            .height = TateWidth + 10
            .width = 80
        End With
        For i = 1 To kyotuArray.Length - 1
            印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
            If kyotuArray(i) Then
                印刷Cell.Text1 = "○"
            End If
        Next

        '問題課題 立案に対応するbool配列
        kyotuArray = New Boolean(16) {}
        ' 立案 flags, using the same index rule as the 有 flags.
        kyotuArray(0) = 問題課題_立案_1
        kyotuArray(1) = 問題課題_立案_2
        kyotuArray(2) = 問題課題_立案_3
        kyotuArray(3) = 問題課題_立案_4
        kyotuArray(4) = 問題課題_立案_5
        kyotuArray(5) = 問題課題_立案_6
        kyotuArray(6) = 問題課題_立案_7
        kyotuArray(7) = 問題課題_立案_8
        kyotuArray(8) = 問題課題_立案_9
        kyotuArray(9) = 問題課題_立案_10
        kyotuArray(10) = 問題課題_立案_11
        kyotuArray(11) = 問題課題_立案_12
        kyotuArray(12) = 問題課題_立案_13
        kyotuArray(13) = 問題課題_立案_14
        kyotuArray(14) = 問題課題_立案_15
        kyotuArray(15) = 問題課題_立案_16
        kyotuArray(16) = 問題課題_立案_17

        '立案欄
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If kyotuArray(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 立案 column starts at 540 + 80 = 620 and is 120 wide, so it ends at 740, where the
            ' content column starts.
            .left = XSTART + 540 + 80
            .top = ypos + 80 + TateWidth * MOJI_TATE_SAIDAI1 + 80
            .height = TateWidth + 10
            .width = 120
        End With
        For i = 1 To kyotuArray.Length - 1
            印刷Cell = 印刷Cell.CellCopy(印刷Cell, 印刷セルList, en.印刷セル_コピー方向.下, 1)
            If kyotuArray(i) Then
                印刷Cell.Text1 = "○"
            End If
        Next

        '注記
        印刷Cell = New c印刷_Cell
        印刷セルList.Add(印刷Cell)
        ' The note is placed 10 units below the last problem row: section top + 80 for the header
        ' rows + 17 × 50 = 850 for the rows + 10. It has no frame and sits below every outlined
        ' block.
        With 印刷Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = XSTART
            .top = ypos + 80 + TateWidth * MOJI_TATE_SAIDAI1 + 80 + (TateWidth + 10) * 17 + 10
            .height = 40
            .width = tochiX1
        End With

        ' The finished cell list is appended as a single entry to the shared
        ' m印刷処理.PrintDataListOfList. Each call appends one more entry, and nothing in this method
        ' removes earlier entries.
        m印刷処理.PrintDataListOfList.Add(印刷セルList)
    End Sub

End Class

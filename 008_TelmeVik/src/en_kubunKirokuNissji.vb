''' <summary>
''' The attendance states, as c通所系日付別設定DataSet.f_Get記録区分 reads them, in which a
''' day-care or short-stay user on the day list is not absent: no record yet, started, ended,
''' day closed. Its caller greys a row's record cells for absence (キャンセル, 欠席, 中止) only.
''' </summary>
Public Enum en_kubunKirokuNissji
    通所予定 = en.サービス開始終了記録.未定義
    通所予定_ショートステイ複数回ケアプラン = en.サービス開始終了記録.開始
    ショートステイ予定 = en.サービス開始終了記録.終了
    ショートステイ予定_複数回ケアプラン = en.サービス開始終了記録.〆
End Enum

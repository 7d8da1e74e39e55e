''' <summary>
''' Planned-only states of a day-care or short-stay user on the day list, as compared with
''' c通所系日付別設定DataSet.f_Get記録区分: a user with no attendance record yet reads as
''' en.サービス開始終了記録.未定義, whichever kind of plan brought them onto the list.
''' </summary>
Public Enum en_kubunKirokuNissji
    通所予定 = en.サービス開始終了記録.未定義
    通所予定_ショートステイ複数回ケアプラン = en.サービス開始終了記録.未定義
    ショートステイ予定 = en.サービス開始終了記録.未定義
    ショートステイ予定_複数回ケアプラン = en.サービス開始終了記録.未定義
End Enum

''' <summary>
''' Groups option enums for support-progress print order, support-plan sheet layout, business-log
''' permission and creation mode, progress-record mode, signature-block printing and
''' visiting-nursing plan print type; members number from zero in declaration order.
''' </summary>
Module en_Brivaria

    Public Enum 支援経過_印刷順序
        番号降順
        日付昇順
        日付降順
    End Enum

    Public Enum 支援計画表印刷形式
        A4三枚
        A4二枚
        両方
        A3
    End Enum

    ''' <summary>
    ''' 業務日誌_ログインユーザ権限
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum 業務日誌_ログインユーザ権限
        閲覧可
        閲覧予定のみ可
        閲覧不可
    End Enum

    ''' <summary>
    ''' 業務日誌_作成モード
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum 業務日誌_作成モード
        参照
        作成
        ひな型
    End Enum

    Public Enum 経過記録モード
        経過記録以外
        支援
        提供
        居住
    End Enum

    Public Enum 計画書1署名欄印刷モード
        両方
        交付のみ
        同意のみ
        印刷しない
    End Enum

    Public Enum 訪問看護計画書_印刷種別
        事業所
        利用者
        医師
        ケアマネ
    End Enum
End Module

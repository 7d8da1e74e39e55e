''' <summary>
''' (1)新規作成、(2)コピー作成時の、関連するテーブルのデータリストを生成
''' (3)複写作成時などに、関連するテーブルデータを調整する
'''      複写作成時に複写した旨のフラグを有効にする
''' </summary>
''' <remarks></remarks>
Public Interface Iデータ_計画書系_新規_複写_関連データ有
    ''' <summary>
    ''' 自身のクラス照会用
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Createデータインスタンス() As cデータ_基本

    ''' <summary>
    ''' 自身関連データを適応
    ''' </summary>
    ''' <param name="ParentData"></param>
    ''' <remarks></remarks>
    Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本)
End Interface

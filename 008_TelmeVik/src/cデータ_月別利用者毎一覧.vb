''' <summary>
''' Holds the monthly per-resident data that the grid class in this document turns into rows through
''' Set行データ and MakeRow. Each 取得データリスト carries one resident's display fields and a sort number, plus
''' a PK_KEY that is fixed at construction. Its 個別リスト pairs each cデータ_居住利用 record with a flag saying
''' whether that record has actual results.
''' </summary>
Public Class cデータ_月別利用者毎一覧
    Public Class 取得データリスト
        Public 氏名カナ As String = ""
        ' 居室連番 表示順で使用するソートキー
        Public 表示用連番 As Int32
        Public 居室情報 As String = ""
        Public 名前 As String = ""
        Public 居住利用_家賃 As Int32 = 0
        Public Is家賃有 As Boolean = False
        Public Is予防 As Boolean = False

        Private mPK_KEY As String
        Public ReadOnly Property PK_KEY() As String
            Get
                Return mPK_KEY
            End Get
        End Property
        Public Sub New(ByVal _PK_KEY As String)
            mPK_KEY = _PK_KEY
        End Sub


        ''' <summary>
        ''' MakeRow adds every entry's _金額 to the month total, but only entries flagged Is実績あり fill
        ''' the per-service cells. Entries whose 課金単位 is not 1, 2 or 3 are skipped there.
        ''' </summary>
        Public 個別リスト As New List(Of 個別データ)

    End Class
    Public Class 個別データ
        Private mData As TelmeVik.cデータ_居住利用
        Public ReadOnly Property Data() As TelmeVik.cデータ_居住利用
            Get
                Return mData
            End Get
        End Property
        Private mIs実績あり As Boolean
        Public Property Is実績あり() As Boolean
            Get
                Return mIs実績あり
            End Get
            Set(ByVal value As Boolean)
                mIs実績あり = value
            End Set
        End Property

        Public Sub New(ByVal _Data As TelmeVik.cデータ_居住利用, ByVal _Is実績あり As Boolean)
            mData = _Data
            mIs実績あり = _Is実績あり

        End Sub
    End Class


End Class

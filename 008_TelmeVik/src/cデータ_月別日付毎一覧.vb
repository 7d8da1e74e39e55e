''' <summary>
''' Nested list types hold a per-day breakdown. A 日別リスト collects 利用者一覧 objects, each 利用者一覧 collects
''' 利用者別リスト entries exposed through hg, and each entry bundles cデータ_居住利用 records with the date and
''' PK_KEY fixed at construction. Add appends without checking for duplicates, and every list is
''' exposed by reference, so callers can also change it directly.
''' </summary>
Public Class cデータ_月別日付毎一覧

    '日別・・・
    '利用者・・・1.日付　2.PK_KEY　となったリストクラス
    '利用者の中・・・当月、請求／予約があった時に各利用者の予約データを取得
    Public Class 日別リスト
        Private m日別一覧 As New List(Of 利用者一覧)
        Public ReadOnly Property 日別一覧() As List(Of 利用者一覧)
            Get
                Return m日別一覧
            End Get
        End Property
        Public Sub Add(ByVal value As 利用者一覧)

            m日別一覧.Add(value)
        End Sub

    End Class

    Public Class 利用者一覧
        Private m利用者一覧 As New List(Of 利用者別リスト)
        'KEY 利用者PK_KEY VALUE 利用者データリスト 
        Public Sub Add(ByVal value As 利用者別リスト)
            m利用者一覧.Add(value)
        End Sub

        Public ReadOnly Property hg() As List(Of 利用者別リスト)
            Get
                Return m利用者一覧
            End Get
        End Property
    End Class

    Public Class 利用者別リスト
        Private m利用者別データ As List(Of cデータ_居住利用)
        Public ReadOnly Property 利用者別データ() As List(Of cデータ_居住利用)
            Get
                Return m利用者別データ
            End Get
        End Property
        Private m日付 As Date
        Public ReadOnly Property 日付() As Date
            Get
                Return m日付
            End Get
        End Property
        Private mPK_KEY As String = ""
        Public ReadOnly Property PK_KEY() As String
            Get
                Return mPK_KEY
            End Get
        End Property
        Public Sub New(ByVal _利用者別データ As List(Of cデータ_居住利用), ByVal _日付 As Date, ByVal _PK_KEY As String)
            ' Only the reference to the caller's list is stored, so later changes to that list
            ' show through 利用者別データ.
            m利用者別データ = _利用者別データ
            m日付 = _日付
            mPK_KEY = _PK_KEY

        End Sub
    End Class
End Class

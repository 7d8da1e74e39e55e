''' <summary>
''' Holds one insurer record read from M_登録情報_保険者. Each public value is paired with a private Old
''' copy taken at load time. LoadData looks the record up by insurer number on the shared
''' fc.AdoObj_FCV2_Seq object and hands that object to LoadData_Ado to copy the fields.
''' </summary>
Public Class cデータ_保険者
    Private mKey As String
    Public IsYuko As Boolean
    Private OldIsYuko As Boolean
    Public MukoRiyu As String
    Private OldMukoRiyu As String
    Public HokensyaNo As String
    Private oldHokensyaNo As String
    Public meisyo As String
    Private OldMeisyo As String
    Private TantoService(99) As String
    Private OldTantoService(99) As String

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Single quotes in key are doubled so the key stays inside the SQL literal. When no row
    ''' matches, mKey and every field keep their previous values.
    ''' </summary>
    Public Sub LoadData(ByVal key As String)

        With fc.AdoObj_FCV2_Seq
            Dim sql As String = String.Format("select * from [{0}] {1} [■保険者番号] = '{2}'", _
                                              "M_登録情報_保険者", mAdo.AdoMakeSqlWhere("", False), Replace(key, "'", "''"))
            .GetRs(sql)
            If .EOF = False Then
                LoadData_Ado(fc.AdoObj_FCV2_Seq)
                mKey = key
            End If
        End With


    End Sub

    ''' <summary>
    ''' Reads the row the given object is positioned on, so the caller must check EOF first, as
    ''' LoadData does. mKey and HokensyaNo are both filled from the same column.
    ''' </summary>
    Public Sub LoadData_Ado(ByVal adoObj As _請求viewer.cAdo_FcV2)

        With adoObj
            mKey = .GetString("■保険者番号")
            Me.IsYuko = .GetBoolean("有効フラグ")
            Me.OldIsYuko = Me.IsYuko
            Me.MukoRiyu = .GetString("無効理由")
            Me.OldMukoRiyu = Me.MukoRiyu

            Me.HokensyaNo = .GetString("■保険者番号")
            Me.oldHokensyaNo = Me.HokensyaNo
            Me.meisyo = .GetString("■保険者名")
            Me.OldMeisyo = Me.meisyo

        End With

    End Sub


End Class

' Prints the rehabilitation implementation plan in fixed portrait orientation by filling in the
' overridable hooks of the base plan-printing class. The dialog property returns Nothing until
' Create印刷Dialog has stored a new dialog in m印刷ダイアログ. doPrint各計画書毎の印刷 prints from the held data
' object when it has the expected type, otherwise it reloads the record by key, and then prints
' both plan sections at the printable width.
Imports TelmeVik.CUtil
Imports TelmeVik.en

''' <summary>
'''   リハビリテーション実施計画書印刷処理
''' </summary>
Public Class c印刷_サービス計画_リハビリ実施
    Inherits Abstract印刷_計画書関連_基本

    ''' <summary>
    ''' !!子共通印刷ダイアログの実体!!
    ''' </summary>
    Private m印刷ダイアログ As Dlg印刷_サービス計画_リハビリ実施

    ''' <summary>
    ''' !!継承実装必須!!
    ''' ここで子共通印刷ダイアログの実体を生成する
    ''' </summary>
    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_サービス計画_リハビリ実施()
    End Sub

    Public Sub New(ByVal ParentFom As Form, _
                   ByVal argFK_利用者 As String, _
                   ByVal argTargetデータ As cデータ_リハビリテーション実施計画書, _
                   ByVal argKeyOf関連データ As Integer)
        ' The key handed to the base is the target record's 登録seq番号, so argTargetデータ must not be
        ' Nothing here.
        MyBase.New(ParentFom, argFK_利用者, argTargetデータ, argTargetデータ.登録seq番号)
    End Sub

    ''' <summary>
    ''' 印刷方向の指示
    ''' </summary>
    ''' <remarks>たて印刷固定</remarks>
    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    ''' <summary>
    '''■■ デバッグ用 ■■  
    ''' </summary>
    ''' <remarks>共通ダイアログのインスタンスを返す</remarks>
    Protected Overrides ReadOnly Property Dlg印刷_計画書関連_基本() As AbstractDlg印刷_計画書関連_基本
        Get
            Return m印刷ダイアログ
        End Get
    End Property

    ''' <summary>
    ''' 印刷処理本体
    ''' </summary>
    ''' <param name="arg印刷データ"></param>
    ''' <remarks>印刷データは全てこの処理で生成すること</remarks>
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))

        ' With a key of 12 this gives "登録Seq番号 = 12". The clause is used only in the reload
        ' branch.
        Dim aWhereClause As String = String.Format(("登録Seq番号 = {0}"), mKeyOf関連データ)
        Dim aリハビリテーション実施計画書 As cデータ_リハビリテーション実施計画書

        ' TypeOf is False for Nothing, so a missing target also falls through to a fresh load by
        ' key.
        If TypeOf Me.PrintTargetData Is cデータ_リハビリテーション実施計画書 Then
            aリハビリテーション実施計画書 = CType(Me.PrintTargetData, cデータ_リハビリテーション実施計画書)
        Else
            aリハビリテーション実施計画書 = New cデータ_リハビリテーション実施計画書
            aリハビリテーション実施計画書.LoadData("", aWhereClause, "")
        End If

        ' Section 1 is printed before section 2, and both use the current printer's printable
        ' width.
        aリハビリテーション実施計画書.Printリハビリテーション実施計画書1(m印刷処理.PrintableSize.Width)
        aリハビリテーション実施計画書.Printリハビリテーション実施計画書2(m印刷処理.PrintableSize.Width)

    End Sub

    ''' <summary>
    ''' !!継承(テスト用を除き必須)
    ''' </summary>
    ''' <remarks>通常はサブクラス名を返す
    ''' </remarks>
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "リハビリテーション実施計画書"
        End Get
    End Property

End Class

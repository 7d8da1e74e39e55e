''' <summary>
''' Health-management progress records for residential mode. The screen loads the selected
''' resident's records into one shared data object and orders them by the screen's sort choice. It
''' updates the resident list's figures, then builds a print handler over the same rows. The
''' constructor sets the record mode and may clear the resident selection. The nested print class
''' gives its base class the dialog, document name, creator caption and sort setting, then copies
''' dialog values into a fresh record object and prints it landscape or portrait.
''' </summary>
Public Class c居住_健康管理_経過記録
    Inherits c提供_経過記録

#Region "mPublic プロパティー"
    Public Overrides ReadOnly Property 画面_背景Picture() As System.Windows.Forms.PictureBox
        Get
            Return CType(画面_クライアントForm, f介護支援経過).PictureBox1
        End Get
    End Property
#End Region
    '==============================================================================
    '              mPrivate 変数定義
    '==============================================================================
    Private myData As New cV4_データ_健康管理_経過記録
#Region " constractor "
    Public Sub New()
        m経過記録モード = 3
        ' Clears the resident-list selection when the selected resident fails Is高齢者住宅版_入居の利用者.
        If Not (mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).Is高齢者住宅版_入居の利用者) Then
            m利用者リスト.UnSelectRiyosyaList()
        End If
    End Sub
#End Region

    Public Overrides Sub InvokeLoadData()
        Dim eWhere As String = ""
        ' Only records whose FK_利用者 equals the selected resident key are loaded; the key is placed
        ' inside single quotes in the condition text.
        mData.LoadInf(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), eWhere)
        ' Rows are sorted ascending, then reversed when 画面_rb降順 is checked.
        mData.詳細行リスト.Sort()
        If 画面_rb降順.Checked Then
            ' Sort orders rows ascending by the rows' own comparison; reversing that list gives
            ' descending order.
            mData.詳細行リスト.Reverse()
        End If
    End Sub

    Public Overrides Sub 利用者リスト更新()
        利用者個人_計画書作成日_update(DB_TBL_NAME, "", "居住_経過記録_回数", "年月日", "居住_経過記録_最新作成日", True, "[サービス名称] = '居住'", Nothing)
        MyBase.利用者リスト更新()
    End Sub
    Public Overrides ReadOnly Property mData() As cデータ_記録系クラス_基本
        Get
            ' The same myData instance serves every load for this screen.
            Return myData
        End Get
    End Property

#Region "印刷処理"

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This screen always asks for the resident information list, whatever tab or category is
        ' selected.
        Return en.XXリスト表示.利用者情報リスト
    End Function

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Receives 詳細行リスト in the order left by InvokeLoadData, including the descending reversal.
        m印刷処理クラス_健康管理 = New c印刷_経過記録_健康管理居住モード(Run.クライアントForm, _
                                                         mFirstCare_共通情報.Selected利用者Key, _
                                                         mData.詳細行リスト)
    End Sub

    Private m印刷処理クラス_健康管理 As c印刷_経過記録_健康管理居住モード

    ''' <summary>
    ''' Nothing until Create印刷処理クラスインスタンス has run.
    ''' </summary>
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス_健康管理
        End Get
    End Property

#End Region
End Class

Public Class c印刷_経過記録_健康管理居住モード
  Inherits Abstract印刷_経過記録


  Public Sub New(ByVal ParentFom As Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argTargetListOf記録系_基本 As List(Of c記録系_基本))
    MyBase.New(ParentFom, argFK_利用者, argTargetListOf記録系_基本)
  End Sub

  Private m印刷ダイアログ As Dlg印刷_経過記録_健康管理居住モード
  Protected Overrides Sub Create印刷Dialog()
    ' Each call replaces any earlier dialog; Dlg印刷_記録系 returns Nothing until this has run.
    Me.m印刷ダイアログ = New Dlg印刷_経過記録_健康管理居住モード
  End Sub

  Protected Overrides ReadOnly Property Dlg印刷_記録系() As AbstractDlg印刷_経過記録
    Get
      Return m印刷ダイアログ
    End Get
  End Property

  Protected Overrides Sub doPrint経過記録(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))

    ' A fresh record object carries the header fields and rows into the print routine.
    Dim wDataRec As New cV4_データ_健康管理_経過記録()

    wDataRec.利用者氏名 = Ger表示利用者氏名(Me.TargetFK_利用者)
    wDataRec.FK_利用者 = Me.TargetFK_利用者
    '作成年月日は、画面で選択された内容とする
    wDataRec.作成年月日 = m印刷ダイアログ.date枠外作成年月日._My日付
    wDataRec.計画作成者 = m印刷ダイアログ.combo作成者.Text

    ' Rows come from 対象データ印刷用インスタンス, not directly from the list given to the constructor.
    wDataRec.詳細行リスト = Me.対象データ印刷用インスタンス

    ' Any direction other than よこ prints in portrait.
    If Me.Its印刷方向 = en.印刷_方向.よこ Then
      wDataRec.PrintKeikakusyoYoko(1, arg印刷データ)
    Else
      wDataRec.PrintKeikakusyoTate(1, arg印刷データ)
    End If

  End Sub

  Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
    Get
      Return "経過記録"
    End Get
  End Property

  Protected Overrides ReadOnly Property 作成者選択欄のキャプション() As String
    Get
      Return "作成者（担当者）"
    End Get
  End Property

  Protected Overrides Property 表示順byPropIni() As String
    Get
      ' The display order is read from and saved to PropIni.提供経過記録_表示順, so every user of that
      ' setting sees the same value.
      Return PropIni.提供経過記録_表示順
    End Get
    Set(ByVal value As String)
      PropIni.提供経過記録_表示順 = value
    End Set
  End Property

End Class

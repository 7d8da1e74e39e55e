''' <summary>
''' 普通のフォルダーを操作するための　タブページ　切り替えボタン
''' </summary>
''' <remarks>
''' コード簡略化のため　頭に_Myをつけるのは抑止
''' </remarks>
Public Class Abstract提供サービス計画書ページ切り替えボタン
  Inherits System.Windows.Forms.UserControl


  Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
  Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

  Public 変更フラグ As Boolean

  ''' <summary>
  ''' Always returns 居宅サービス計画, which is the button number sent to Run.DispatchPage.
  ''' </summary>
  Public ReadOnly Property タブボタン番号() As en.タブボタン_番号
    Get
      Return en.タブボタン_番号.居宅サービス計画
    End Get
  End Property

  Public Property タブシート_番号() As en.タブシート_番号
    Get
      Return mタブシート_番号
    End Get
    Set(ByVal value As en.タブシート_番号)
      mタブシート_番号 = value
    End Set
  End Property
  Private mタブシート_番号 As en.タブシート_番号

  ''' <summary>
  ''' 何処かのコントロールからのClickも含む
  ''' 1)ボタンをクリック→Runがトリガー
  ''' 2)何処かのコントロール操作→ユーザがトリガー
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub btn_MyClick(ByVal sender As Object, ByVal e As System.EventArgs)

    Dim Warguments1 As MyButton
    ' DirectCast throws when sender is not a MyButton.
    Warguments1 = DirectCast(sender, MyButton)

    '正式処理

    'イベントの継続(呼び元の継続処理あり)
    RaiseEvent _MyButtonsClick(sender, e)

    ' While 変更フラグ is True, only the event is raised and no page switch happens. Otherwise the
    ' button's TabIndex is used as the target page.
    If Me.変更フラグ = True Then
    Else
      Run.DispatchPage(Me.タブボタン番号, mタブシート_番号, Warguments1.TabIndex, False)
    End If

  End Sub

  Public Sub btn_MyClicking(sender As MyButton, ByRef isCancel As Boolean)

    ' isCancel is passed ByRef, so a handler that sets it reaches the button that raised
    ' _MyClicking.
    RaiseEvent _MyButtonsClicking(sender, isCancel)

  End Sub

  ''' <summary>
  ''' ボタンの処理順
  ''' </summary>
  ''' <remarks>
  ''' 2012/07/12テストから　コード整理
  ''' </remarks>
  Protected Overridable Sub AddButtonList()
    'ボタン配列の登録
    ButtonList.Add(btn基本情報)
    ' The adding order sets each button's TabIndex, and so its page: btn基本情報 is 0 and btn利用者状況 is
    ' 1.
    ButtonList.Add(btn利用者状況)
  End Sub

  Protected ButtonList As New List(Of MyButton)
  Private Sub My居宅_計画書PageButton_Load(sender As Object, e As System.EventArgs) Handles Me.Load
    'ボタン配列の登録
    Me.AddButtonList()

    'ボタン動作の初期設定
    For i12 As Integer = 0 To ButtonList.Count - 1
      '対応するPage番号をボタンに設定
      ButtonList(i12).TabIndex = i12
      'クリックイベントの共通処理の設定
      AddHandler Me.ButtonList(i12)._MyClick, AddressOf btn_MyClick
      ' After wiring, the button whose index equals Run.PageNo is disabled. For example, with
      ' PageNo 1, btn利用者状況 cannot be clicked.
      AddHandler Me.ButtonList(i12)._MyClicking, AddressOf btn_MyClicking
      '選択状態を解除→再評価処理
      ButtonList(i12).Enabled = Not (ButtonList(i12).TabIndex = Run.PageNo)
    Next

  End Sub

End Class

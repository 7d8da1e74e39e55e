''' <summary>
''' Holds one tab sheet's settings: number, page, caption, list-tab flag and description image come
''' from the constructor, while the button and the display and enabled flags are assigned elsewhere.
''' </summary>
Public Class cタブシート_定義

  Public MinorNo As en.タブシート_番号
  Public PageNo As Integer

  Public Text As String

  Public タブシート As MyPictureボタン

  Public Is一覧タブ As Boolean

  Public Isタブ表示 As Boolean
  Public Isタブ有効 As Boolean

  Public TOP画面_Image_機能説明 As Image

  Public Sub New(ByVal minorNo As en.タブシート_番号, _
                 ByVal text As String, _
                 Optional ByVal is一覧タブ As Boolean = False, _
                 Optional ByVal pageNo As Integer = 0, _
                 Optional ByVal TOP画面_Image_機能説明 As Image = Nothing)
    Me.MinorNo = minorNo
    Me.PageNo = pageNo
    Me.Text = text
    Me.Is一覧タブ = is一覧タブ
    Me.TOP画面_Image_機能説明 = TOP画面_Image_機能説明

  End Sub

End Class

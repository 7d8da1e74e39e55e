''' <summary>
''' Caption colours are fixed here, and the underline colour comes from Get背景色と枠色 for MajorNo. タブボタン
''' stays Nothing until assigned.
''' </summary>
Public Class cタブボタン_定義
  Public MajorNo As en.タブボタン_番号
  Public 背景_枠色 As Color
  Public 背景_Image As Image
  Public Is有効 As Boolean
  Public Is表示 As Boolean

  Public タブボタン As MyPictureタブボタン

  Public Sub New(ByVal MajorNo As en.タブボタン_番号, _
  ByVal 背景_Image As Image, ByVal TOP画面_Image_機能説明_背景 As Image, _
  ByVal キャプション As String, _
  ByVal タブシート_ブランク_Image_通常 As Image, _
  ByVal タブシート_ブランク_Image_フォーカス As Image, _
  ByVal タブシート_ブランク_Image_クリック As Image, _
  ByVal タブシート_定義() As cタブシート_定義, _
  Optional ByVal isボタン_有効 As Boolean = True, _
  Optional ByVal isボタン_表示 As Boolean = True, _
  Optional ByVal アンダーライン透明度 As Integer = 180)

    Me.MajorNo = MajorNo
    Me.背景_Image = 背景_Image
    ' The TOP画面_Image_機能説明_背景 argument is stored in the field TOP画面_Image_背景, so the argument and
    ' field names differ.
    Me.TOP画面_Image_背景 = TOP画面_Image_機能説明_背景
    Me.キャプション = キャプション

    ' No constructor parameter supplies caption colours, so changing one means editing these
    ' assignments.
    Dim cap_通常色, cap_フォーカス色, cap_クリック色, cap_選択色, cap_無効色 As Color
    cap_通常色 = Color.Black
    cap_フォーカス色 = Color.Black
    cap_クリック色 = Color.White
    cap_選択色 = Color.White
    cap_無効色 = Color.Gray
    Me.キャプション_通常色 = cap_通常色
    Me.キャプション_フォーカス色 = cap_フォーカス色
    Me.キャプション_クリック色 = cap_クリック色
    Me.キャプション_選択色 = cap_選択色
    Me.キャプション_無効色 = cap_無効色


    Me.アンダーライン色 = RunNew_タブボタン_タブシート.Get背景色と枠色(MajorNo)

    ' No range check happens here, so the caller's value reaches the field unchanged unless the
    ' caption check below replaces it.
    Me.アンダーライン透明度 = アンダーライン透明度

    ' An exact caption match forces alpha 80, overriding the アンダーライン透明度 argument (default 180).
    If "請求管理" = キャプション Then
      Me.アンダーライン透明度 = 80
    End If

    Me.タブシート_ブランク_Image_通常 = タブシート_ブランク_Image_通常
    Me.タブシート_ブランク_Image_フォーカス = タブシート_ブランク_Image_フォーカス
    Me.タブシート_ブランク_Image_クリック = タブシート_ブランク_Image_クリック
    ' The array reference itself is stored, not a copy, so later changes to the caller's array
    ' elements show through this field.
    Me.タブシート_定義 = タブシート_定義
    ' Both flags default to True, so a button is enabled and visible unless the caller passes
    ' False.
    Me.Is有効 = isボタン_有効
    Me.Is表示 = isボタン_表示

  End Sub

  Public キャプション As String
  Public キャプション_通常色 As Color
  Public キャプション_フォーカス色 As Color
  Public キャプション_クリック色 As Color
  Public キャプション_選択色 As Color
  Public キャプション_無効色 As Color
  Public アンダーライン色 As Color
    Public アンダーライン透明度 As Integer

    Public タブシート_ブランク_Image_通常 As Image
    Public タブシート_ブランク_Image_フォーカス As Image
    Public タブシート_ブランク_Image_クリック As Image

    Public タブシート_定義() As cタブシート_定義

    Public TOP画面_Image_背景 As Image
End Class

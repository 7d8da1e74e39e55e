' Builds a toggle control in which each click of MyButton1 moves the ComboBox1 selection to the
' next item, wrapping to the first after the last. ToggleInt is the shared cursor: the click
' handler advances it, and ComboBox1_TextChanged realigns it with the text the combo box shows. A
' selection change copies the combo text onto the button, repaints it and raises _MyChanged. Items
' come from _ItemList, and the button's tooltip is built at Load from _ツールチップ内容 and keywords in
' Tag.
Imports System.Runtime.InteropServices


Public Class MyToggleList

    ' コンボボックスのプロパティーの選択ボタンを使った、トグルリスト

    Private ToggleInt As Integer

    Public Event _MyChanged(ByVal sender As Object, ByVal e As System.EventArgs)


    ''' <summary>
    ''' With items A, B, C and ToggleInt at 2, a click gives 3, which wraps to 0 and selects A.
    ''' </summary>
    Private Sub MyButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyButton1._MyClick

        ToggleInt += 1
        If ToggleInt >= Me.ComboBox1.Items.Count Then
            ToggleInt = 0
        End If
        ' Keeps SelectedIndex in range when the list is empty.
        If Not ToggleInt > Me.ComboBox1.Items.Count - 1 Then
            Me.ComboBox1.SelectedIndex = ToggleInt
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Me.MyButton1._My文字列 = Me.ComboBox1.Text
        Me.MyButton1.Refresh()
        RaiseEvent _MyChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Sets ToggleInt to the index of the item equal to the shown text; if none matches, the loop
    ''' runs out and ToggleInt equals the item count, so the next click wraps to the first item.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged

        Dim i As Integer = 0
        Dim V As String

        For Each V In Me.ComboBox1.Items
            If V = Me.ComboBox1.Text Then
                Exit For
            End If
            i += 1
        Next

        Me.ToggleInt = i

    End Sub

    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナでは必須です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ToggleInt = 0
    End Sub


    Private Sub MyToggleList_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        Me.MyButton1.Refresh()
    End Sub

    Private mツールチップ内容 As String
    Public Property _ツールチップ内容() As String
        Get
            Return mツールチップ内容
        End Get
        Set(ByVal value As String)
            mツールチップ内容 = value
        End Set
    End Property

    Private Sub MyToggleList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mツールチップ As String = ""

        If Me._ツールチップ内容 = "" Then Me._ツールチップ内容 = "項目"
        mツールチップ = "クリックするたびに表示される" & Me._ツールチップ内容 & "が切り替わります。"
        Dim 技 As String = fc.s文字関係.Null2String(CStr(Me.Tag))
        ' Only the first keyword found in Tag adds its legend, in the order 家族, サービス, 希望, 要援助;
        ' with none, the tooltip keeps only the base sentence.
        If InStr(技, "家族") > 0 Then
            mツールチップ += "" & vbCrLf & "○・・・現在、家族が実施している場合" & vbCrLf & "△・・・時々実施の場合"
        ElseIf InStr(技, "サービス") > 0 Then
            mツールチップ += "" & vbCrLf & "○・・・現在、在宅サービス等で実施している場合"
        ElseIf InStr(技, "希望") > 0 Then
            mツールチップ += "" & vbCrLf & "○・・・本人、家族がサービス実施を希望している場合"
        ElseIf InStr(技, "要援助") > 0 Then
            mツールチップ += "" & vbCrLf & "●・・・要援助と判断された場合" & vbCrLf & "○・・・計画した場合（確認）"
        End If

        Me.MyButton1._Myツールチップ = mツールチップ
    End Sub

    Private ComboSelect表示 As Boolean

    Private Sub MyToggleList_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        '高さはセレクターにそろえる
        Me.MyButton1.Height = Me.ComboBox1.Height
        ComboSelectButtonVisualize()
    End Sub

    Public Property _ComboSelect表示() As Boolean
        Get
            Return ComboSelect表示
        End Get
        Set(ByVal value As Boolean)
            ComboSelect表示 = value
            ComboSelectButtonVisualize()
        End Set
    End Property

    Private Sub ComboSelectButtonVisualize()

        ' When true, the button stops 16 pixels short of the control's width, leaving that strip
        ' uncovered; otherwise it spans the full width.
        If ComboSelect表示 = True Then
            Me.MyButton1.Width = Me.Width - 16
        Else
            Me.MyButton1.Width = Me.Width
        End If

    End Sub


    Private ItemList() As String
    Public Property _ItemList() As String()
        Get
            Return ItemList
        End Get
        Set(ByVal value As String())
            ' Items are appended without clearing the combo box, so assigning a second array adds
            ' to the items already there.
            ItemList = value
            If Not ItemList Is Nothing Then
                For Each V As String In ItemList
                    Me.ComboBox1.Items.Add(V)
                Next

            End If
        End Set
    End Property

End Class

' Supplies the base row panel with the sheet-2 detail row type, its host panels and its count
' label, and sends the add, delete and move buttons to the base class's row operations. A further
' button goes through every sheet-2 row in the add panel and passes its text boxes to a routine
' that trims their trailing blank lines.
Option Strict On

Public Class My詳細行パネル_計画書2
    Inherits My詳細行パネル_基本

#Region "各コントロール初期設定"
    ''' <summary>
    ''' ◆詳細行はここ。    CREATE絡みのメソッドをオーバーライドする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        ' The base class calls this whenever it needs a new row, so every row it builds is a
        ' sheet-2 detail row.
        Dim My詳細行_計画書2ins As New My詳細行_計画書2
        Return My詳細行_計画書2ins
    End Function

#End Region

    Private mData As cデータ_計画書2_詳細

    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Me.Pnl追加   '各行の元となるパネル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return Me.Panel1   '各行の元となるパネル
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_Lbl件数表示() As System.Windows.Forms.Label
        Get
            Return Me.lbl件数
        End Get
    End Property


#Region "行操作関係"

    Private Sub btn行追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行追加.Click
        行追加(sender, e)
    End Sub

    Private Sub btn行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行削除.Click
        行削除(sender, e)
    End Sub

    ''' <summary>
    ''' True moves the row up; the down button passes False to the same base method.
    ''' </summary>
    Private Sub btn上移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上移動.Click
        上下移動(sender, e, True)
    End Sub

    Private Sub btn下移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn下移動.Click
        上下移動(sender, e, False)
    End Sub

    ''' <summary>
    ''' 計画書2の各入力エリアで、末尾の空行を削除する
    ''' </summary>
    ''' <remarks>2011.2.4追加</remarks>
    Private Sub btn行末解行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行末改行削除.Click
        ' Child controls that are not sheet-2 rows fail the TryCast and are skipped.
        For Each Ctr As System.Windows.Forms.Control In Me.Pnl追加.Controls
            Dim myGyo As My詳細行_計画書2

            myGyo = TryCast(Ctr, My詳細行_計画書2)
            If myGyo IsNot Nothing Then
                Dim myTB() As System.Windows.Forms.TextBox = {myGyo.ttb居宅_計画書2_課題.TextBox1, _
                                         myGyo.ttb居宅_計画書2_長期目標.TextBox1, myGyo.ttb居宅_計画書2_長期目標.TextBox1, myGyo.ttb居宅_計画書2_短期目標.TextBox1, myGyo.ttb居宅_計画書2_サービス内容.TextBox1, myGyo.ttb居宅_計画書2_サービス種類.TextBox1, myGyo.ttb居宅_計画書2_サービス事業所.TextBox1, myGyo.ttb居宅_計画書2_期間.TextBox1, myGyo.ttb居宅_計画書2_頻度.TextBox1}

                改行削除(myTB)
            End If
        Next

    End Sub

    Private Sub 改行削除(ByRef aTB() As System.Windows.Forms.TextBox)
        Dim endRow As Integer
        ' Each box's Lines array is cut to indexes 0 through endRow and written back through the
        ' property, so {"a", "", ""} becomes {"a"}.
        For Each myTB As System.Windows.Forms.TextBox In aTB
            '終わりの行数を数える
            endRow = -1

            ' Scans backward from the last line and stops at the first non-empty one; a line
            ' holding only spaces counts as non-empty. For {"a", "", ""}, indexes 2 and 1 are
            ' empty, so endRow becomes 0.
            For i As Integer = 1 To myTB.Lines.Length
                If myTB.Lines(myTB.Lines.Length - i) <> "" Then
                    endRow = myTB.Lines.Length - i
                    Exit For
                End If
            Next

            '後ろ側の空白行を削除
            ReDim Preserve myTB.Lines(endRow)
        Next
    End Sub


#End Region

End Class

''' <summary>
''' Manages the rows of training-plan details and asks for a training menu before each new row is
''' added. Cancelling the dialog returns False and adds nothing. Otherwise the chosen key is written
''' into the row's data, the row is redrawn and the base then adds it. The dialog is disposed on
''' every path.
''' </summary>
Public Class 機能訓練計画MultiRowControlsManager
    Inherits MultiRowControlsManager(Of cデータ_提供サービス計画_機能訓練計画02_詳細)

    Sub New(ByVal ParentPanel As Panel, ByVal TableLayout As TableLayoutPanel, ByVal btn行追加 As Button, ByVal btn行削除 As Button, _
            ByVal btn上移動 As Button, ByVal btn下移動 As Button, ByVal MultiRowCreater As MultiRowCreater)
        MyBase.New(ParentPanel, TableLayout, btn行追加, btn行削除, btn上移動, btn下移動, MultiRowCreater)
    End Sub
    Protected Overloads Overrides Function add新規行追加(ByRef row_control As IMultiRowControl) As Boolean
        Using dlg As New dlg機能訓練メニュー選択
        Dim d As cデータ_提供サービス計画_機能訓練計画02_詳細
        With dlg
            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Return False
            d = row_control.GetDataClass

            With d
                .FK_訓練内容 = dlg.m選択済み_PK_機能訓練
            End With
            row_control.Data2Screen()

            Return MyBase.add新規行追加(row_control)

        End With
        End Using
    End Function
End Class

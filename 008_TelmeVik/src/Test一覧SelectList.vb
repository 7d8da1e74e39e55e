' Test form that sets up a list-select control with checkboxes and buttons, fills it with 51
' sample rows between BeginUpdate and EndUpdate, and writes each button or checkbox click index to
' debug output.
Imports System.Diagnostics.Debug

Public Class Test一覧SelectList

    Private Sub Test一覧SelectList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.My一覧SelectList1._CreateCheckBox()
        Me.My一覧SelectList1._Button_X = 300
        Me.My一覧SelectList1._CreateButton()
        Me.My一覧SelectList1.BeginUpdate()
        For I As Integer = 0 To 50

            Me.My一覧SelectList1.ListAdd(New c一覧ComboData(True, "Test", (I + 1) & "行目", CStr(I)))

        Next
        Me.My一覧SelectList1.EndUpdate()

    End Sub


    ''' <summary>
    ''' Only logs the clicked row index; obj is not used.
    ''' </summary>
    Private Sub My一覧SelectList1__MyButtonClick(ByVal Index As Integer, ByRef obj As TelmeVik.c一覧ComboData) Handles My一覧SelectList1._MyButtonClick
        Debug.Print("Click Button " & Index)


    End Sub

    Private Sub My一覧SelectList1__MyCheckBoxClick(ByVal Index As Integer, ByRef obj As TelmeVik.c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        Debug.Print("Click CheckBox " & Index)

    End Sub

End Class

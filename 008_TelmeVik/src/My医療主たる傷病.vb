''' <summary>
''' Groups three history-backed entries and a free-text box for the main diagnoses into one control,
''' and re-raises any of their text changes as a single _MyValueChanged event. Construction loads
''' each history and then seeds the first entry's list with the fixed disease names. ClearData only
''' blanks the fields, and SaveData persists the three histories without touching the free-text box.
''' </summary>
Public Class My医療主たる傷病


    Public Event _MyValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub s_ChangedValue(ByVal sender As System.Object, ByVal e As EventArgs) Handles hist主たる傷病名１._MyTextChanged, hist主たる傷病名２._MyTextChanged, hist主たる傷病名３._MyTextChanged,  _
       txt主たる傷病名_別途.TextChanged

        RaiseEvent _MyValueChanged(sender, e)

    End Sub

    Public 基準告示2の1厚生労働大臣の定める疾病() As String = { _
                                "末期の悪性腫瘍" _
                , "多発性硬化症" _
                , "重症筋無力症" _
                , "スモン" _
                , "筋萎縮性側索硬化症" _
                , "脊髄小脳変性症" _
                , "ハンチントン病" _
                , "進行性筋ジストロフィー症" _
                , "パーキンソン病関連疾患" _
                , "進行性核上性麻痺" _
                , "大脳皮質基底核変性症" _
                , "パーキンソン病" _
                , "多系統萎縮症" _
                , "線条体黒質変性症" _
                , "オリーブ橋小脳萎縮症" _
                , "シャイ・ドレーガー症候群" _
                , "プリオン病" _
                , "クロイツフェルト・ヤコブ病" _
                , "ゲルストマン・ストロイスラー・シャインカー病" _
                , "致死性家族性不眠症" _
                , "亜急性硬化性全脳炎" _
                , "ライソゾーム病" _
                , "副腎白質ジストロフィー" _
                , "脊髄性筋萎縮症" _
                , "球脊髄性筋萎縮症" _
                , "慢性炎症性脱髄性多発神経炎" _
                , "後天性免疫不全症候群" _
                , "頸髄損傷" _
                , "人工呼吸器を使用している状態" _
                  }


    Public Sub New()
        InitializeComponent()

        ' Loading is skipped in design mode, so the designer never reads history data.
        If fc._Isデザインモード() Then
            Return
        End If

        s_LoadData()

    End Sub

    Public Sub ClearData()

        hist主たる傷病名１._Myデータ取得または設定 = ""
        hist主たる傷病名２._Myデータ取得または設定 = ""
        hist主たる傷病名３._Myデータ取得または設定 = ""

        Me.txt主たる傷病名_別途.Text = ""

    End Sub

    Public Sub SaveData()

        'ヒストリー変更による保存
        hist主たる傷病名１._Myデータ保存("")
        hist主たる傷病名２._Myデータ保存("")
        hist主たる傷病名３._Myデータ保存("")

    End Sub

    '手動で取り込む
    Public Sub s_LoadData()

        hist主たる傷病名１._Myデータ読込み("")
        hist主たる傷病名２._Myデータ読込み("")
        hist主たる傷病名３._Myデータ読込み("")

        ' Walks the disease names from last to first. FindString matches by prefix, so a name is
        ' skipped when any item starts with it: "パーキンソン病" is skipped once "パーキンソン病関連疾患" is listed.
        For i As Integer = UBound(基準告示2の1厚生労働大臣の定める疾病) To 0 Step -1

            If Me.hist主たる傷病名１.ComboBox1.FindString(基準告示2の1厚生労働大臣の定める疾病(i)) <> -1 Then
                Continue For

            Else

                ' Each missing name is set as the current value and saved straight away, one save
                ' per name.
                hist主たる傷病名１._Myデータ取得または設定 = 基準告示2の1厚生労働大臣の定める疾病(i)
                hist主たる傷病名１._Myデータ保存("")


            End If


        Next

    End Sub

End Class

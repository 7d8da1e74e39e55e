''' <summary>
''' Resets the latest instruction-period start date for home-nursing instruction sheets, under a
''' user-level database lock. It first collects FK_利用者 and 指示書区分 from every row of
''' T_サービス計画_提供_訪問看護指示書. It then calls s_Set最新指示書期間 once per row, passing True when the type equals
''' the 特別指示書 enum name.
''' </summary>
Public Class MentenanceBatch訪問看護指示書_最新の開始日を再セット
    Inherits AbstractMentenanceBatch

    Protected Overrides Sub execute(Optional lblMsg As Windows.Forms.Label = Nothing, Optional pbar As Windows.Forms.ProgressBar = Nothing)

        Dim cSys = LockDB(LOCK_TYPE.LOCK_RIYOSYA)                   '利用者
        Try
        Dim c訪問看護指示期間 As New List(Of cデータ_提供サービス計画書_訪問看護指示書)
        ' Rows are not deduplicated, so a user with several sheets of the same type gets the call
        ' once per row.
        For Each cAdoObj In New SelectAll("T_サービス計画_提供_訪問看護指示書", "", "", cSys)
            Dim data As New cデータ_提供サービス計画書_訪問看護指示書
            data.FK_利用者 = cAdoObj.GetString("FK_利用者")
            data.指示書区分 = cAdoObj.GetString("指示書区分")
            c訪問看護指示期間.Add(data)
        Next

        Dim count As Integer = 0
        For Each 訪問看護指示期間 In c訪問看護指示期間
            SetProgressBarProp(lblMsg, pbar, count, c訪問看護指示期間.Count, "訪問看護の指示書・最新の開始日を再設定中")
            c提供サービス計画書_訪問看護指示書.s_Set最新指示書期間(cSys, 訪問看護指示期間.FK_利用者, 訪問看護指示期間.指示書区分 = System.Enum.GetName(GetType(My訪問看護指示期間.en訪問看護指示書区分), My訪問看護指示期間.en訪問看護指示書区分.特別指示書))
            count += 1
        Next
        Catch
        CancelLockDB(cSys)
        Throw
        End Try
        UnLockDB(cSys, "", Date.MinValue)

    End Sub

    Protected Overrides ReadOnly Property 管理情報_対象フィールド名 As String
        Get
            Return "データ更新情報_訪問看護指示書_最新の開始日を再セット"
        End Get
    End Property

End Class

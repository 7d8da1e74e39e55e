''' <summary>
''' Base of the pharmacist's pages of the 療養管理 sheet (pages 0–5): each page holds one record per
''' client and month, chosen from a month list; a record made on a page is tied to the month's
''' basic-info record (PK_計画基準).
''' </summary>
Public MustInherit Class Abstract画面_居宅療養管理指導計画書_薬剤師
    Inherits Abstract画面_基本_計画書関連

    Public MustOverride ReadOnly Property 画面_My_Form() As Form
    Public MustOverride ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
    Public MustOverride ReadOnly Property 画面_My_DataSelectList() As ComboBox
    Public MustOverride ReadOnly Property 画面_My_Pagebuttons() As My居宅療養管理指導_計画書PageButton

    ''' <summary>yyyyMM of the month chosen last on any pharmacist page (the print dialog preselects it).</summary>
    Public Shared mSelected対象年月 As String

    Public Overrides ReadOnly Property 画面_クライアントForm() As Form
        Get
            Return 画面_My_Form
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return 画面_My_利用者パネル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList() As ComboBox
        Get
            Return 画面_My_DataSelectList
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler 画面_My_Pagebuttons._MyButtonsClicking, AddressOf クライアントForm_PageButtonsClicking
    End Sub
    Private Sub クライアントForm_PageButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim 変更 As Boolean
        カテゴリ別共通リスト_Clicking(変更)
        画面_My_Pagebuttons.変更フラグ = 変更
    End Sub

    ''' <summary>This page's records of the selected client, newest month first, shown as a month list.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        fc.AdoObj_Seq.パラメータ("@利用者", mFirstCare_共通情報.Selected利用者Key)    'MakeListOfNew reads through AdoObj_Seq
        mViewList = MakeListOfNew(PropData.SQL_TblName, "[FK_利用者] = @利用者", "[対象年月] desc")
        make基準年月コンボ(画面_DataSelectList, Nothing, mViewList)
        With 画面_DataSelectList
            If .SelectedIndex < 0 AndAlso mBrivariaModule.m居宅療養管理指導SelIndex < .Items.Count Then .SelectedIndex = mBrivariaModule.m居宅療養管理指導SelIndex
        End With
    End Sub

    ''' <summary>
    ''' One item a month, from three months ahead back to April 2006. With records, the key is yyyyMM
    ''' and a month that has one shows its creation date; without (the print dialog) the key is the
    ''' month's first day (yyyy/MM/dd). The month mSelected対象年月 (else 指定年月) is selected.
    ''' </summary>
    Public Shared Sub make基準年月コンボ(ByVal cmb基準年月 As ComboBox, ByVal 指定年月 As Date, Optional ByVal 作成状況リスト() As cデータ_基本 = Nothing)
        cmb基準年月.Items.Clear()
        Dim 最初 As Date = New Date(2006, 4, 1)
        Dim i月 As Date = DateSerial(Year(Today), Month(Today) + 3, 1)
        While i月 >= 最初
            Dim 年月 As String = CStr(fc.d日付関係.西暦YM_Int(i月))
            Dim 表示 As String = fc.d日付関係.和暦YM(i月, False)
            If 作成状況リスト IsNot Nothing Then
                For Each d As cデータ_基本 In 作成状況リスト
                    Dim m As Iデータ_居宅療養管理指導計画書 = TryCast(d, Iデータ_居宅療養管理指導計画書)
                    If m Is Nothing OrElse m.Get対象年月 <> 年月 Then Continue For
                    If Not mAdo.isNullDate(m.Get作成年月日) Then 表示 &= " " & fc.d日付関係.和暦簡略Dot表示YMD(m.Get作成年月日)
                    Exit For
                Next
                cmb基準年月.Items.Add(New cComboData(表示, 年月))
            Else
                cmb基準年月.Items.Add(New cComboData(表示, Format(i月, "yyyy/MM/dd")))
            End If
            If 年月 = mSelected対象年月 OrElse (mSelected対象年月 = "" AndAlso 年月 = CStr(fc.d日付関係.西暦YM_Int(指定年月))) Then
                cmb基準年月.SelectedIndex = cmb基準年月.Items.Count - 1
            End If
            i月 = fc.d日付関係.翌月または前月(i月, -1)
        End While
    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        mFindKey = String.Format("[FK_利用者] = '{0}' And ", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")) & "[対象年月] = '{0}'"
        MyBase.クライアントForm_DataListSelected(sender, e)
        mBrivariaModule.m居宅療養管理指導SelIndex = mSelIndex
        Dim sel As cComboData = CType(画面_DataSelectList.SelectedItem, cComboData)
        If sel IsNot Nothing Then mSelected対象年月 = sel.内部キー
        Init新規と削除ボタン()
    End Sub

    ''' <summary>No record for the month: only the month list and 新規 are usable.</summary>
    Public Overridable Sub Init新規と削除ボタン()
        If mBtn新規 Is Nothing Then
            ' Only the basic-info page has 新規 and 削除: on the other pages a month without a sheet takes its keys from the month's basic-info record, so the first save writes it.
            If PropData.更新キー = "" Then Invoke新規ボタンクリック後の処理()
            Return
        End If
        If PropData.更新キー = "" Then
            初期状態_コントロール全有効化(False, m無視するコントロール)
            画面_My_DataSelectList.Enabled = True
            mBtn新規.Enabled = True
            mBtn削除.Enabled = False
        Else
            mBtn新規.Enabled = False
            mBtn削除.Enabled = True
        End If
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        Init新規と削除ボタン()
    End Sub

    ''' <summary>A save made while leaving the page or client (inside Clicking) does not start the page again.</summary>
    Private mIs画面切替え直前 As Boolean
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    ''' <summary>After a save the page starts again, so its month list (which the print reads) holds the saved record.</summary>
    Public Overrides Sub bc保存成功()
        MyBase.bc保存成功()
        If Not mIs画面切替え直前 Then クライアントForm_Myプログラム開始()
    End Sub

    ''' <summary>A new record of a page other than the basic info takes the month's plan key from the basic-info record.</summary>
    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        MyBase.Invoke新規ボタンクリック後の処理()
        Dim 関連 As Iデータ_計画書系_新規_複写_関連データ有 = TryCast(PropData, Iデータ_計画書系_新規_複写_関連データ有)
        Dim sel As cComboData = CType(画面_DataSelectList.SelectedItem, cComboData)
        If 関連 Is Nothing OrElse sel Is Nothing Then Return
        Dim 基本 As New cデータ_居宅療養管理指導計画書_基本
        基本.LoadData("", String.Format(mFindKey, sel.内部キー), "")
        If 基本.更新キー = "" Then
            基本.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            基本.利用者氏名 = mCashManager.Get利用者情報(基本.FK_利用者).simei
            基本.対象年月 = sel.内部キー
        End If
        関連.SetParamaterTo関連データAt新規作成時(基本)
    End Sub

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The dialog opens with every sheet that prints ticked, as the doctor's pages open theirs.
        With CType(sender, Dlg印刷_居宅療養管理指導計画書_薬剤師)
            .chk指導計画書.Checked = True
            .chk指導記録簿.Checked = True
            .chk訪問記録簿.Checked = True
            .chk指導報告書.Checked = True
        End With
    End Sub
    Private m印刷処理クラス As c印刷_居宅療養管理指導計画書_薬剤師
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_居宅療養管理指導計画書_薬剤師(画面_クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList.Cast(Of Iデータ_居宅療養管理指導計画書)().ToArray(), mSelIndex, PropData)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
End Class

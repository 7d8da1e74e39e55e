''' <summary>
''' One home-nursing report (T_サービス計画_提供_訪問看護報告書) under an instruction: the two
''' visit-day calendars, the course of the symptoms, the nursing/rehabilitation given, the home
''' situation, dressing materials and remarks. 保険区分 (介護/医療) and Is精神 are stored;
''' en区分 is the screen's and the print's view of them.
''' </summary>
Public Class cデータ_提供サービス計画書_訪問看護報告書
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降

    Private Const TBL名 As String = "T_サービス計画_提供_訪問看護報告書"

    Public PK_報告書基準 As Integer
    Public 報告書番号 As Integer
    Public FK_利用者 As String
    Public FK_指示書基準 As Integer
    Public 指示書番号 As Integer
    Public FK_計画基準 As Integer
    Public 計画書番号 As Integer
    Public 作成日 As Date
    Public 作成者 As String
    Public 管理者 As String
    Public 保険区分 As String
    Public Is精神 As Boolean
    Public IsH26年度版様式 As Boolean
    Public カレンダー日付1 As Date
    Public カレンダー日付2 As Date
    Public 訪問日1 As String
    Public 訪問日2 As String
    Public 症状の経過 As String
    Public 看護リハ内容 As String
    Public 家庭での療養と状況 As String
    Public 衛生材料等が必要な処置の有無 As String
    Public 衛生材料等の名称 As String
    Public 使用量 As String
    Public 使用及び交換頻度 As String
    Public 変更内容 As String
    Public 特記すべき事項 As String

    ''' <summary>Instruction the report is written under; set by the screen for a new report.</summary>
    Public Property _pBase指示書情報 As cデータ_提供サービス計画書_訪問看護指示書

    Private m区分 As My訪問看護報告書_訪問日.en訪問看護報告書区分
    ''' <summary>介護, 医療 or 精神 (医療 with Is精神); kept in step with 保険区分 and Is精神 on load and save.</summary>
    Public Property en区分 As My訪問看護報告書_訪問日.en訪問看護報告書区分
        Get
            Return m区分
        End Get
        Set(ByVal value As My訪問看護報告書_訪問日.en訪問看護報告書区分)
            m区分 = value
        End Set
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public Sub New()
        Me.New(Nothing, TBL名)
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("PK_報告書基準")
        ModifyList("報告書番号")
        ModifyList("FK_利用者")
        ModifyList("FK_指示書基準")
        ModifyList("指示書番号")
        ModifyList("FK_計画基準")
        ModifyList("計画書番号")
        ModifyList("IsH26年度版様式")
    End Sub

    Public ReadOnly Property Pk_key As Integer Implements Iデータ_提供サービス計画_訪問看護指示書以降.Pk_key
        Get
            Return PK_報告書基準
        End Get
    End Property

    ''' <summary>"No計画-指示-報告 (年月)" of the report, keyed by 更新キー; empty when its instruction is not in the array.</summary>
    Public Function GetCombodata(ByVal arrayデータ_基本情報() As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal arrayデータ_指示書() As cデータ_提供サービス計画書_訪問看護指示書) As cComboData Implements Iデータ_提供サービス計画_訪問看護指示書以降.GetCombodata
        For Each iShiji As cデータ_提供サービス計画書_訪問看護指示書 In arrayデータ_指示書
            If Me.FK_指示書基準 = iShiji.PK_指示書基準 AndAlso 0 <> iShiji.指示書番号 Then
                Return New cComboData("No" & Format(mAdo.Null2Int(iShiji.計画書番号), "0#") & "-" & Format(mAdo.Null2Int(iShiji.指示書番号), "0#") & "-" & Format(mAdo.Null2Int(Me.報告書番号), "0#") &
                                      " (" & If(mAdo.isNullDate(カレンダー日付1), "   年　月", fc.d日付関係.和暦年号のみ簡略YM(カレンダー日付1)) & ") ", Me.更新キー)
            End If
        Next
        Return New cComboData("", "")
    End Function

    Public Overloads Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.LoadData_Ado(adoObj) Then Return False
        If "介護" = 保険区分 Then
            m区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.介護
        ElseIf Is精神 Then
            m区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神
        Else
            m区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.医療
        End If
        Return True
    End Function

    Public Overloads Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew AndAlso Me._pBase指示書情報 IsNot Nothing Then
            FK_指示書基準 = Me._pBase指示書情報.PK_指示書基準
            指示書番号 = Me._pBase指示書情報.指示書番号
            FK_計画基準 = Me._pBase指示書情報.FK_計画基準
            計画書番号 = Me._pBase指示書情報.計画書番号
        End If
        FK_利用者 = Selected利用者Key
        ' The psychiatric report is a medical one; 保険区分 keeps 介護/医療 as the screen loads it.
        If m区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神 Then 保険区分 = "医療" : Is精神 = True
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        Call mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function

    Public Overloads Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' PK runs through the table; the report number counts within the user's instruction.
            Me.PK_報告書基準 = Get最大_計画基準番号_改(adoObj, TBL名, "PK_報告書基準", True, "")
            Dim where As String = ""
            If Me._pBase指示書情報 IsNot Nothing Then
                where = "[FK_利用者] = @利用者 And [FK_指示書基準] = @指示書基準"
                adoObj.パラメータ("@利用者", Selected利用者Key, "@指示書基準", Me._pBase指示書情報.PK_指示書基準)
            End If
            Me.報告書番号 = Get最大_計画基準番号_改(adoObj, TBL名, "報告書番号", False, where)
        End If
        Return True
    End Function

    Public Overloads Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        Call mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function

#Region "印刷"
    Private Const 見出し幅 As Integer = 330
    Private Const 行高 As Integer = 45

    ''' <summary>
    ''' Body of the report under the header the print class has put on pdList at RefTop: the two
    ''' visit-day months, then one framed block per text (heading at the left, the text wrapped
    ''' to the width), then the dates and names. RefTop ends below the last block.
    ''' </summary>
    Public Sub Print訪問看護報告書(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal printWidth As Integer,
                                 ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal 印刷種別 As Integer, ByVal i指示書番号 As Integer,
                                 ByVal iIsヘッダー印刷なし As Boolean, ByVal iIs国指定書式に無いデータ印刷無し As Boolean,
                                 ByVal iShiziData As cデータ_提供サービス計画書_訪問看護指示書)
        Dim 区分名 As String = If(m区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.介護, "介護保険", If(m区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神, "精神科訪問看護", "医療保険"))
        文字(pdList, "訪問看護報告書（" & 区分名 & "）", 0, RefTop, printWidth, 60, 12, True, en.印刷セル_テキスト印刷位置.センター, True)
        RefTop += 70
        If Not iIs国指定書式に無いデータ印刷無し Then
            文字(pdList, String.Format("報告書番号 {0}　指示書番号 {1}", 報告書番号, i指示書番号), 0, RefTop, printWidth, 40, 8, False, en.印刷セル_テキスト印刷位置.右寄せ, True)
            RefTop += 45
        End If
        Dim 幅 As Integer = (printWidth - 20) \ 2
        Dim h As Integer = 訪問日カレンダー(pdList, カレンダー日付1, 訪問日1, 0, RefTop, 幅)
        h = Math.Max(h, 訪問日カレンダー(pdList, カレンダー日付2, 訪問日2, 幅 + 20, RefTop, 幅))
        RefTop += h + 20
        Dim 看護見出し As String = If(m区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神, "看護の内容", "看護・リハビリテーションの内容")
        Dim 家庭見出し As String = If(m区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神, "家族等との関係", "家庭での介護の状況")
        RefTop = 文章ブロック(pdList, "病状の経過", 症状の経過, RefTop, printWidth, 6)
        RefTop = 文章ブロック(pdList, 看護見出し, 看護リハ内容, RefTop, printWidth, 6)
        RefTop = 文章ブロック(pdList, 家庭見出し, 家庭での療養と状況, RefTop, printWidth, 5)
        Dim 衛生 As String = "処置の有無：" & Mid(衛生材料等が必要な処置の有無 & "", 3) & vbCrLf &
                             "衛生材料等の名称：" & 衛生材料等の名称 & vbCrLf & "使用量：" & 使用量 & vbCrLf & "使用及び交換頻度：" & 使用及び交換頻度
        If Not String.IsNullOrEmpty(変更内容) Then 衛生 &= vbCrLf & "変更内容：" & 変更内容
        RefTop = 文章ブロック(pdList, "衛生材料等", 衛生, RefTop, printWidth, 6)
        RefTop = 文章ブロック(pdList, "特記すべき事項", 特記すべき事項, RefTop, printWidth, 5)
        文字(pdList, "作成日：" & fc.d日付関係.和暦YMD(作成日, True) & "　作成者：" & 作成者 & "　管理者：" & 管理者, 0, RefTop + 10, printWidth, 45, 9, False, en.印刷セル_テキスト印刷位置.右寄せ, True)
        RefTop += 60
    End Sub

    ''' <summary>One month as a 6×7 grid (Sunday first); each day shows its number and the mark set on the screen.</summary>
    Private Function 訪問日カレンダー(ByVal pdList As List(Of c印刷_Cell), ByVal i月 As Date, ByVal i記号 As String, ByVal x As Integer, ByVal y As Integer, ByVal 幅 As Integer) As Integer
        If mAdo.isNullDate(i月) Then Return 0
        Dim 初日 As Date = fc.d日付関係.月初(i月)
        文字(pdList, fc.d日付関係.和暦YM(初日), x, y, 幅, 行高, 9, True, en.印刷セル_テキスト印刷位置.センター, False)
        Dim 曜日 As String() = {"日", "月", "火", "水", "木", "金", "土"}
        Dim w As Integer = 幅 \ 7
        For i As Integer = 0 To 6
            文字(pdList, 曜日(i), x + i * w, y + 行高, w, 行高 - 10, 8, False, en.印刷セル_テキスト印刷位置.センター, False)
        Next
        Dim 記号 As String() = Split(If(i記号, ""), "/")
        ReDim Preserve 記号(42)
        Dim ずれ As Integer = CInt(初日.DayOfWeek)
        Dim 日数 As Integer = Date.DaysInMonth(初日.Year, 初日.Month)
        Dim top As Integer = y + 行高 * 2 - 10
        For slot As Integer = 0 To 41
            Dim d As Integer = slot - ずれ + 1
            Dim txt As String = If(1 <= d AndAlso d <= 日数, CStr(d) & " " & 記号(slot + 1), "")
            文字(pdList, txt, x + (slot Mod 7) * w, top + (slot \ 7) * 行高, w, 行高, 8, False, en.印刷セル_テキスト印刷位置.左寄せ, False)
        Next
        Return 行高 * 8 - 10
    End Function

    ''' <summary>Framed heading cell and text cell, the text wrapped to at most i最大行数 lines; returns the top of the next block.</summary>
    Private Function 文章ブロック(ByVal pdList As List(Of c印刷_Cell), ByVal i見出し As String, ByVal i本文 As String, ByVal top As Integer, ByVal printWidth As Integer, ByVal i最大行数 As Integer) As Integer
        Dim 本文幅 As Integer = printWidth - 見出し幅
        Dim 文字数 As Integer = Math.Max(10, 本文幅 \ 37)
        Dim lines As String() = mBrivariaModule.行指定MakeSentence(If(i本文, ""), 文字数, i最大行数)
        Dim n As Integer = Math.Max(1, Math.Min(i最大行数, lines.Length))
        Dim 高さ As Integer = n * 行高 + 10
        文字(pdList, i見出し, 0, top, 見出し幅, 高さ, 9, True, en.印刷セル_テキスト印刷位置.センター, False)
        文字(pdList, "", 見出し幅, top, 本文幅, 高さ, 9, False, en.印刷セル_テキスト印刷位置.左寄せ, False)
        For i As Integer = 0 To n - 1
            If i < lines.Length Then 文字(pdList, lines(i), 見出し幅 + 15, top + 5 + i * 行高, 本文幅 - 30, 行高, 9, False, en.印刷セル_テキスト印刷位置.左寄せ, True)
        Next
        Return top + 高さ
    End Function

    Private Shared Sub 文字(ByVal pdList As List(Of c印刷_Cell), ByVal iText As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer,
                          ByVal size As Integer, ByVal bold As Boolean, ByVal align As en.印刷セル_テキスト印刷位置, ByVal 枠なし As Boolean)
        Dim c As New c印刷_Cell
        With c
            .FontName = "ＭＳ ゴシック" : .Fontsize = size : .FontBold = bold : .Text1 = iText
            .TextAlignH = align : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = 枠なし
            .left = x : .top = y : .width = w : .height = h
        End With
        pdList.Add(c)
    End Sub
#End Region
End Class

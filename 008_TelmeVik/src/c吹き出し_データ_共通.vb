''' <summary>
''' Holds the data behind a pop-up schedule editor: the schedule being edited, the user's billing
''' information and optional medical billing information, all given to the constructor. It also
''' keeps lists of monthly and weekly schedule rows. The two s_Set月単位加算のデフォルト値 methods search these
''' lists for the first row with the same service type and facility, then copy that row's monthly
''' addition setting into a checkbox and an optional date control.
''' </summary>
Public Class c吹き出し_データ_共通
    Inherits cデータ_基本

    Private mスケジュールデータ As c請求_基本
    Private m請求_利用者情報 As c請求_利用者情報
    Private m医療_請求_利用者情報 As c医療_請求_利用者情報

    '月間上書き用-------------------
    Public Property 介護保険情報_スケジュールデータ As c介護保険_00基本
    Public Property 請求_月単位情報 As c請求_月単位情報
    '-------------------------------

    '共通：作成日 20140916
    '画面の複数箇所に対応
    Public _月間スケジュール_リスト As New List(Of c月間DB_データ)
    Public _週間スケジュール_リスト As New List(Of c週間DB_データ)

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Settable so the screen can replace the schedule after each recalculation.
    ''' </summary>
    Public Property スケジュールデータ As c請求_基本
        Get
            Return mスケジュールデータ
        End Get
        Set(ByVal Value As c請求_基本)
            mスケジュールデータ = Value
        End Set
    End Property
    Public ReadOnly Property 請求_利用者情報() As c請求_利用者情報
        Get
            Return m請求_利用者情報
        End Get
    End Property
    Public ReadOnly Property 医療_請求_利用者情報() As c医療_請求_利用者情報
        Get
            Return m医療_請求_利用者情報
        End Get
    End Property

    ''' <summary>
    ''' The item list and an empty string go to the base constructor, and the medical information
    ''' stays Nothing unless it is passed.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByRef i請求_利用者情報 As c請求_利用者情報, ByRef iスケジュールデータ As c請求_基本,
                   Optional ByRef i医療_請求_利用者情報 As c医療_請求_利用者情報 = Nothing)

        MyBase.New(itemList, "")

        Me.スケジュールデータ = iスケジュールデータ
        m請求_利用者情報 = i請求_利用者情報
        m医療_請求_利用者情報 = i医療_請求_利用者情報

    End Sub

    ''' <summary>
    ''' Each name carries a two-digit service type in characters 3 and 4, which the methods below
    ''' parse. Each value is the index into their per-addition arrays.
    ''' </summary>
    Public Enum en加算_定義名
        種類11_生活機能向上加算 = 0
        種類61_生活機能向上加算 = 1
        種類13_介護職員連携強化加算 = 2
        種類14_訪問介護連携加算 = 3
        種類64_訪問介護連携加算 = 4
    End Enum

    Public Sub s_Set月単位加算のデフォルト値_月間スケジュールリストから(
                iFK_事業所 As String,
                i加算_定義名 As en加算_定義名,
                i加算_Control As System.Windows.Forms.Control,
                Optional i加算_MyDate As MyDate = Nothing)

        ' A Nothing list leaves the controls unchanged, and so does a list with no matching row.
        If _月間スケジュール_リスト Is Nothing Then
            Exit Sub
        End If

        ' Example: 種類13_介護職員連携強化加算 gives "13", so only rows of service type 13 are considered.
        Dim js As Integer = fc.ToInt(Mid(i加算_定義名.ToString, 3, 2), False)

        For Each iSchedule As c月間DB_データ In _月間スケジュール_リスト

            If js = iSchedule.Intサービス種類 AndAlso
                    Not iSchedule.Is医療訪問看護スケジュール AndAlso
                    iFK_事業所 = iSchedule.FK_サービス事業所 Then

                ' Both arrays are indexed by the enum value, so their order must match en加算_定義名;
                ' entries without a date use Date.MinValue.
                Dim sList() As String = {
                            iSchedule.対象_11_生活機能向上連携加算,
                            iSchedule.対象_11_生活機能向上連携加算,
                            iSchedule.hh,
                            iSchedule.対象_14_訪問介護連携加算,
                            iSchedule.対象_64_訪問介護連携加算}

                Dim dtList() As Date = {Date.MinValue,
                            Date.MinValue,
                            iSchedule.対象_13_介護連携強化加算_出席日,
                            Date.MinValue,
                            Date.MinValue}

                If TypeOf i加算_Control Is System.Windows.Forms.CheckBox Then

                    ' The checkbox is checked when the stored value converts to 2 and unchecked
                    ' otherwise.
                    CType(i加算_Control, System.Windows.Forms.CheckBox).Checked =
                    (2 = fc.ToInt(sList(i加算_定義名), False))
                End If
                If Not i加算_MyDate Is Nothing Then
                    i加算_MyDate._My日付 = dtList(i加算_定義名)
                End If

                ' Only the first matching row is used.
                Exit For
            End If
        Next

    End Sub

    Public Sub s_Set月単位加算のデフォルト値_週間スケジュールリストから(
                iFK_事業所 As String,
                i加算_定義名 As en加算_定義名,
                i加算_Control As System.Windows.Forms.Control,
                Optional i加算_MyDate As MyDate = Nothing)

        If _週間スケジュール_リスト Is Nothing Then
            Exit Sub
        End If

        ' Same lookup as the monthly version, applied to the weekly rows and their own value and
        ' date arrays.
        Dim js As Integer = fc.ToInt(Mid(i加算_定義名.ToString, 3, 2), False)

        For Each iSchedule As c週間DB_データ In _週間スケジュール_リスト

            If js = iSchedule.Intサービス種類 AndAlso
                    Not iSchedule.Is医療訪問看護スケジュール AndAlso
                    iFK_事業所 = iSchedule.FK_サービス事業所 Then

                Dim sList() As String = {
                            iSchedule.対象_11_生活機能向上連携加算,
                            iSchedule.対象_11_生活機能向上連携加算,
                            iSchedule.hi,
                            iSchedule.対象_14_訪問介護連携加算,
                            iSchedule.対象_64_訪問介護連携加算,
                            iSchedule.対象_13_退院時共同指導加算,
                            iSchedule.対象_13_退院時共同指導加算}

                Dim dtList() As Date = {Date.MinValue,
                            Date.MinValue,
                            iSchedule.対象_13_介護連携強化加算_出席日,
                            Date.MinValue,
                            Date.MinValue,
                            iSchedule.対象_13_退院時共同指導加算_指導日,
                            iSchedule.対象_13_退院時共同指導加算_指導日}

                If TypeOf i加算_Control Is System.Windows.Forms.CheckBox Then

                    CType(i加算_Control, System.Windows.Forms.CheckBox).Checked =
                    (2 = fc.ToInt(sList(i加算_定義名), False))
                End If
                If Not i加算_MyDate Is Nothing Then
                    i加算_MyDate._My日付 = dtList(i加算_定義名)
                End If

                Exit For
            End If
        Next

    End Sub

End Class

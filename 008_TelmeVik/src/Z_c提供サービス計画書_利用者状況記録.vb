' Binds the user-situation record screen of the provided-service plan to its data object, and
' defines a basic-info data class that adds one related plan record. The constructor creates the
' form, wires its events, builds the control list and the data object, and sets the text-box menus
' and the date label. InvokeData2Screen and InvokeScreen2Data copy seven text fields between the
' form and the 記録2データ/記録3データ parts of mData, each around a base-class call. The size-change
' handlers restack the group boxes of each column whenever a text box resizes.
Option Strict Off
Option Explicit On
Public MustInherit Class Z_c提供サービス計画書_利用者状況記録
    Inherits Z_c提供サービス計画書_画面_基本Class


#Region " Form共通関係 "
    ''' <summary>
    ''' Drops the form reference; afterwards 画面_提供_Form returns Nothing and the other 画面_提供_
    ''' properties throw NullReferenceException, since they read controls of the form.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    ''' <summary>
    ''' Declared WithEvents, so it can raise events into this class; the four 画面_提供_ properties
    ''' below expose its controls to the base class.
    ''' </summary>
    Private WithEvents クライアントForm As f提供サービス計画書_利用者状況記録
    Public Overrides ReadOnly Property 画面_提供_Form() As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_提供_利用者パネル() As TelmeVik.My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_提供_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb計画作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_提供_Pagebuttons() As TelmeVik.My提供_計画書PageButton
        Get
            Return Me.クライアントForm.My提供_計画書PageButton1
        End Get
    End Property


    ''' <summary>
    ''' Order matters: the form must exist before 画面_提供_Pagebuttons and AddHandler_Sub read it, and
    ''' the control list must be built before the data object is created from it.
    ''' </summary>
    Public Sub New()
        MyBase.New()



        Me.クライアントForm = New f提供サービス計画書_利用者状況記録

        ' One-element array whose only entry is the page-button control.
        Me.m無視するコントロール = New Control(0) {}
        Me.m無視するコントロール(0) = Me.画面_提供_Pagebuttons

        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim mTransControlList As List(Of cItemData)
        mTransControlList = Me.CreateControlList

        SetContextMenu(DB_TBL_NAME, mTransControlList, "")

        ' The same control list and table name feed both the context menus and the data object
        ' that PropData returns.
        Me.mData = New cデータ_提供サービス計画書_利用者状況記録1(mTransControlList, DB_TBL_NAME)

        With Me.クライアントForm
            .My提供_計画書PageButton1._タブシート_番号 = Run.MinorNo

            ' tb1 to tb3 get menus on the 記録3 table with a 1000-character limit, and tb5 to tb7 on
            ' the 記録2 table with 800, matching the 記録3データ and 記録2データ parts they map to in
            ' InvokeData2Screen.
            .tb1.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録3", "健康状態", "", Nothing, Nothing)
            .tb1.MaxLength = 1000
            .tb2.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録3", "通院状況", "", Nothing, Nothing)
            .tb2.MaxLength = 1000
            .tb3.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録3", "家族の介護方法", "", Nothing, Nothing)
            .tb3.MaxLength = 1000

            .tb5.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録2", "ケアプランの概要", "", Nothing, Nothing)
            .tb5.MaxLength = 800
            .tb6_1.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録2", "希望サービス曜日時間", "", Nothing, Nothing)
            .tb6_1.MaxLength = 800
            .tb6_2.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録2", "希望サービス内容", "", Nothing, Nothing)
            .tb6_2.MaxLength = 800
            .tb7.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_利用者状況記録2", "サービス提供上の留意点", "", Nothing, Nothing)
            .tb7.MaxLength = 800
        End With


        With Me.クライアントForm

            ' Only the visiting-nursing tab shows the label as basic-info creation date, with Left
            ' 746; every other tab uses plan creation date at 764.
            If en.タブシート_番号.提供サービス計画書_訪問看護 = Run.MinorNo Then
                .lbl選択リスト.Text = "基本情報作成日"
                .lbl選択リスト.Left = 746
            Else
                .lbl選択リスト.Text = "計画作成日"
                .lbl選択リスト.Left = 764
            End If
        End With

    End Sub
#End Region

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property


    ''' <summary>
    ''' Calls the base first, then adds handlers; AddHandler adds a further subscription on each
    ''' call, so running this twice would fire each handler twice.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub() '汎用クラス(mTrans)に独自クラスの汎用関数を登録

        MyBase.AddHandler_Sub()

        With Me.クライアントForm

            AddHandler .tb1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb1.TextChanged, AddressOf Event_値変更
            AddHandler .tb2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb2.TextChanged, AddressOf Event_値変更
            AddHandler .tb3.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb3.TextChanged, AddressOf Event_値変更
            ' tb4_1 to tb4_7 only take part in layout; they have no TextChanged handler here and
            ' are not copied by the data methods of this class.
            AddHandler .tb4_1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_3.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_4.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_5.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_6.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4_7.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left

            AddHandler .tb5.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .tb5.TextChanged, AddressOf Event_値変更
            AddHandler .tb6_1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .tb6_1.TextChanged, AddressOf Event_値変更
            AddHandler .tb6_2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .tb6_2.TextChanged, AddressOf Event_値変更
            AddHandler .tb7.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .tb7.TextChanged, AddressOf Event_値変更

            ' Each "none" radio button gets its own handler that clears the three level buttons of
            ' the same row.
            AddHandler .rb援助_無_歩行.CheckedChanged, AddressOf クライアントForm_rb歩行UnChecked
            AddHandler .rb援助_無_排泄.CheckedChanged, AddressOf クライアントForm_rb排泄UnChecked
            AddHandler .rb援助_無_入浴.CheckedChanged, AddressOf クライアントForm_rb入浴UnChecked
            AddHandler .rb援助_無_整容.CheckedChanged, AddressOf クライアントForm_rb整容UnChecked
            AddHandler .rb援助_無_食事.CheckedChanged, AddressOf クライアントForm_rb食事UnChecked
            AddHandler .rb援助_無_意思疎通.CheckedChanged, AddressOf クライアントForm_rb意思疎通UnChecked
            AddHandler .rb援助_無_その他.CheckedChanged, AddressOf クライアントForm_rbその他UnChecked

        End With

    End Sub


#Region " データ 関係 "

    ''' <summary>
    ''' Empties only the seven text boxes mapped to 記録2/記録3 data, then returns the base result.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        With Me.クライアントForm

            .tb1.TextBox1.Text = ""
            .tb2.TextBox1.Text = ""
            .tb3.TextBox1.Text = ""
            .tb5.TextBox1.Text = ""
            .tb6_1.TextBox1.Text = ""
            .tb6_2.TextBox1.Text = ""
            .tb7.TextBox1.Text = ""
        End With

        Return MyBase.InvokeClearData()

    End Function
#End Region

#Region " 画面Lock制御関係 "
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
    End Sub
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole left column whatever the sender: each group box is sized to its text box
    ''' bottom plus 10, and the next box starts 10 below it, so the steps must run top-down. With
    ''' tb1.Top 20 and Height 60, gb1.Height becomes 90; if gb1.Top is 0, gb2.Top becomes 100.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Left(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .gb1.Height = .tb1.Top + .tb1.Height + 10
            .gb2.Top = .gb1.Top + .gb1.Height + 10
            .gb2.Height = .tb2.Top + .tb2.Height + 10
            .gb3.Top = .gb2.Top + .gb2.Height + 10
            .gb3.Height = .tb3.Top + .tb3.Height + 10
            .gb4.Top = .gb3.Top + .gb3.Height + 10
            .gb4_1.Height = .tb4_1.Top + .tb4_1.Height + 10
            .gb4_2.Top = .gb4_1.Top + .gb4_1.Height + 10
            .gb4_2.Height = .tb4_2.Top + .tb4_2.Height + 10
            .gb4_3.Top = .gb4_2.Top + .gb4_2.Height + 10
            .gb4_3.Height = .tb4_3.Top + .tb4_3.Height + 10
            .gb4_4.Top = .gb4_3.Top + .gb4_3.Height + 10
            .gb4_4.Height = .tb4_4.Top + .tb4_4.Height + 10
            .gb4_5.Top = .gb4_4.Top + .gb4_4.Height + 10
            .gb4_5.Height = .tb4_5.Top + .tb4_5.Height + 10
            .gb4_6.Top = .gb4_5.Top + .gb4_5.Height + 10
            .gb4_6.Height = .tb4_6.Top + .tb4_6.Height + 10
            .gb4_7.Top = .gb4_6.Top + .gb4_6.Height + 10
            .gb4_7.Height = .tb4_7.Top + .tb4_7.Height + 10
            .gb4.Height = .gb4_1.Top + .gb4_7.Top + .gb4_7.Height + 5

        End With
    End Sub
    ''' <summary>
    ''' Same stacking for the right column, except gb6 takes its height from whichever of gb6_1 and
    ''' gb6_2 is taller.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Right(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim h As Integer
        With Me.クライアントForm
            .gb5.Height = .tb5.Top + .tb5.Height + 10
            .gb6.Top = .gb5.Top + .gb5.Height + 10
            .gb6_1.Height = .tb6_1.Top + .tb6_1.Height + 10
            .gb6_2.Height = .tb6_2.Top + .tb6_2.Height + 10
            ' On equal heights the Else branch uses gb6_2. With gb6_1.Height 80 and gb6_2.Height
            ' 120, h is gb6_2.Top + 130.
            If .gb6_1.Height > .gb6_2.Height = True Then
                h = .gb6_1.Top + .gb6_1.Height + 10
            Else
                h = .gb6_2.Top + .gb6_2.Height + 10
            End If
            .gb6.Height = h
            .gb7.Top = .gb6.Top + .gb6.Height + 10
            .gb7.Height = .tb7.Top + .tb7.Height + 10


        End With
    End Sub
#End Region

#Region " 共通 FromTo関係 "
    ''' <summary>
    ''' Sets the seven text values from mData before calling the base method.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()  '個人データ->画面
        With Me.クライアントForm
            .tb1._MyText = Me.mData.記録3データ.健康状態
            .tb2._MyText = Me.mData.記録3データ.通院状況
            .tb3._MyText = Me.mData.記録3データ.家族の介護方法
            .tb5._MyText = Me.mData.記録2データ.ケアプランの概要
            .tb6_1._MyText = Me.mData.記録2データ.希望サービス曜日時間
            .tb6_2._MyText = Me.mData.記録2データ.希望サービス内容
            .tb7._MyText = Me.mData.記録2データ.サービス提供上の留意点

        End With

        MyBase.InvokeData2Screen()
    End Sub
    ''' <summary>
    ''' Returns the base call's result unchanged; the text fields are written to mData before that
    ''' call.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean  '画面->個人データ

        Dim rtn As Boolean = False

        With Me.クライアントForm
            Me.mData.記録3データ.健康状態 = .tb1._MyText
            Me.mData.記録3データ.通院状況 = .tb2._MyText
            Me.mData.記録3データ.家族の介護方法 = .tb3._MyText
            Me.mData.記録2データ.ケアプランの概要 = .tb5._MyText
            Me.mData.記録2データ.希望サービス曜日時間 = .tb6_1._MyText
            Me.mData.記録2データ.希望サービス内容 = .tb6_2._MyText
            Me.mData.記録2データ.サービス提供上の留意点 = .tb7._MyText

            rtn = MyBase.InvokeScreen2Data
            ' Runs after the base call, so when a "none" button is checked the assistance field
            ' ends up empty whatever the base call stored in it.
            If .rb援助_無_歩行.Checked = True Then Me.mData.生活状態_歩行_介助 = ""
            If .rb援助_無_排泄.Checked = True Then Me.mData.生活状態_排泄_介助 = ""
            If .rb援助_無_入浴.Checked = True Then Me.mData.生活状態_入浴_介助 = ""
            If .rb援助_無_整容.Checked = True Then Me.mData.生活状態_整容_介助 = ""
            If .rb援助_無_食事.Checked = True Then Me.mData.生活状態_食事_介助 = ""
            If .rb援助_無_意思疎通.Checked = True Then Me.mData.生活状態_意思疎通_介助 = ""
            If .rb援助_無_その他.Checked = True Then Me.mData.生活状態_その他_介助 = ""
        End With

        Return rtn

    End Function
    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking; only checking "none" clears the
    ''' walking level buttons and blanks the stored assistance value.
    ''' </summary>
    Private Sub クライアントForm_rb歩行UnChecked(ByVal sender As Object, ByVal e As EventArgs)
        With Me.クライアントForm
            If .rb援助_無_歩行.Checked = True Then
                .rb歩行1.Checked = False
                .rb歩行2.Checked = False
                .rb歩行3.Checked = False
                Me.mData.生活状態_歩行_介助 = ""
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same pattern as walking, for the excretion row.
    ''' </summary>
    Private Sub クライアントForm_rb排泄UnChecked(ByVal sender As Object, ByVal e As EventArgs)
        With Me.クライアントForm
            If .rb援助_無_排泄.Checked = True Then
                .rb排泄1.Checked = False
                .rb排泄2.Checked = False
                .rb排泄3.Checked = False
                Me.mData.生活状態_排泄_介助 = ""
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same pattern, for the bathing row.
    ''' </summary>
    Private Sub クライアントForm_rb入浴UnChecked(ByVal sender As Object, ByVal e As EventArgs)
        With Me.クライアントForm
            If .rb援助_無_入浴.Checked = True Then
                .rb入浴1.Checked = False
                .rb入浴2.Checked = False
                .rb入浴3.Checked = False
                Me.mData.生活状態_入浴_介助 = ""
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same pattern, for the grooming row.
    ''' </summary>
    Private Sub クライアントForm_rb整容UnChecked(ByVal sender As Object, ByVal e As EventArgs)
        With Me.クライアントForm
            If .rb援助_無_整容.Checked = True Then
                .rb整容1.Checked = False
                .rb整容2.Checked = False
                .rb整容3.Checked = False
                Me.mData.生活状態_整容_介助 = ""
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same pattern, for the meal row.
    ''' </summary>
    Private Sub クライアントForm_rb食事UnChecked(ByVal sender As Object, ByVal e As EventArgs)
        With Me.クライアントForm
            If .rb援助_無_食事.Checked = True Then
                .rb食事1.Checked = False
                .rb食事2.Checked = False
                .rb食事3.Checked = False
                Me.mData.生活状態_食事_介助 = ""
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same pattern, for the communication row.
    ''' </summary>
    Private Sub クライアントForm_rb意思疎通UnChecked(ByVal sender As Object, ByVal e As EventArgs)
        With Me.クライアントForm
            If .rb援助_無_意思疎通.Checked = True Then
                .rb意思疎通1.Checked = False
                .rb意思疎通2.Checked = False
                .rb意思疎通3.Checked = False
                Me.mData.生活状態_意思疎通_介助 = ""
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same pattern, for the "other" row.
    ''' </summary>
    Private Sub クライアントForm_rbその他UnChecked(ByVal sender As Object, ByVal e As EventArgs)
        With Me.クライアントForm
            If .rb援助_無_その他.Checked = True Then
                .rbその他1.Checked = False
                .rbその他2.Checked = False
                .rbその他3.Checked = False
                Me.mData.生活状態_その他_介助 = ""
            End If
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Table name used for the form-wide context menus and the data object; the individual text-box
    ''' menus name the 記録2 and 記録3 tables instead.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_利用者状況記録1"
    ''' <summary>
    ''' Filled once in the constructor and read by the data-transfer methods and by the radio
    ''' handlers.
    ''' </summary>
    Private mData As cデータ_提供サービス計画書_利用者状況記録1

End Class


#Region " 計画書:基本1=記録1の基準"


''' <summary>
''' Basic-info data object; without arguments it passes no item list and the table
''' "T_サービス計画_提供_基本情報" to the base.
''' </summary>
Public Class cデータ_提供サービス計画書_基本情報_訪問介護

    Inherits Abstractデータ_提供サービス計画書_基本情報v5

    Public Sub New()

        MyBase.New(Nothing, "T_サービス計画_提供_基本情報")

    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)

        MyBase.New(itemList, tblName)

    End Sub

    ''' <summary>
    ''' Lets the base add its related objects first, then appends a visiting-care plan record
    ''' filtered by this user and plan key.
    ''' </summary>
    Public Overrides Sub Create関連データリストインスタンスExtracted(ByVal argList As System.Collections.Generic.List(Of cデータ_基本))
        MyBase.Create関連データリストインスタンスExtracted(argList)

        Dim mDATA As New cデータ_提供サービス計画書_訪問介護計画書 '訪問用の関連テーブル作成
        ' Single quotes in the user key are doubled, while the plan key goes in unquoted: user A'1
        ' with plan key 5 gives [FK_利用者] = 'A''1' And [FK_計画基準] = 5.
        mDATA.SQL_Find = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] = {1}", Replace(Convert.ToString(Me.FK_利用者), "'", "''"), Me.PK_計画基準)
        argList.Add(mDATA)

    End Sub

End Class

#End Region

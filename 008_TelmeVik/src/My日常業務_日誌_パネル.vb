' A detail panel for daily work log rows that hands new row controls to its base class and keeps
' one stored height in step with the panel's own height. It can also rebuild its rows from a
' template. For that, it raises a shared template-creation flag only while the template's records
' load, then builds one row control per detail record, wires its events and adds it to the add-row
' panel.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms

Public Class My日常業務_日誌_パネル
    Inherits My詳細行パネル_基本

    Private mData As cデータ_日常業務_日誌_詳細

#Region "構造"

#End Region

#Region "フィールド"

    Dim _Height As Int32

#End Region

#Region "プロパティ"

    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Panel追加行
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return Panel追加行ベース
        End Get
    End Property

    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        Dim data As New My日常業務_日誌_行
        ' Each new row copies the shared module flag, so rows made while that flag is set show in
        ' template mode.
        data.Isひな型表示 = mBrivariaModule.mIs日誌_ひな型作成モード


        Return data
    End Function

#End Region

#Region "メソッド"

    ''' <summary>
    ''' The setter writes one value to the field, this panel and the add-row base panel; the getter
    ''' returns only the stored field.
    ''' </summary>
    Public Property _MyHeight() As Int32
        Set(ByVal value As Int32)
            _Height = value
            Me.Height = value
            Panel追加行ベース.Height = value
        End Set
        Get
            Return _Height
        End Get
    End Property


#End Region

#Region "***** ひな型データから印刷表示"
    Public Sub 新規日誌作成時_ひな型データセット(ByVal mData As cデータ_日常業務_日誌_基本)
        Dim i As Integer
        Dim iData As My日常業務_日誌_行
        Dim tmp As cデータ_日常業務_日誌_詳細
        Dim BrivariaData As cデータ_日常業務_日誌_基本

        行ClearData()

        BrivariaData = New cデータ_日常業務_日誌_基本()
        ' The flag is set just around LoadData and cleared straight after it.
        mBrivariaModule.mIs日誌_ひな型作成モード = True
        ' The filter quotes the template number, so template number 5 gives [ひな型番号] ='5'.
        BrivariaData.LoadData("", String.Format("[ひな型番号] ='{0}'", mData.ひな型番号), "")
        mBrivariaModule.mIs日誌_ひな型作成モード = False

        iData = New My日常業務_日誌_行
        With BrivariaData
            i = 0
            For Each tmp In .詳細_日常業務_日誌行データ
                iData = New My日常業務_日誌_行
                iData.Isひな型表示 = False
                ' Row names count from zero in record order: 行Name_0, 行Name_1, and so on.
                iData.Name = "行Name_" & i
                AddHandler iData.TextChanged, AddressOf 行_Changed
                AddHandler iData.SizeChanged, AddressOf 行_SizeChanged
                AddHandler iData.Click, AddressOf 行_Click
                AddHandler iData.Leave, AddressOf 行_Leave

                iData.項目.ComboBox1.Text = tmp.項目
                iData.内容.Text = tmp.内容
                ' Each row is added only after its item and content are filled from the record.
                Me.画面_Pnl追加行.Controls.Add(iData)
                行幅変更()
                i += 1
            Next
        End With
    End Sub
#End Region

End Class

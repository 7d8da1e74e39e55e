#Region "Interface"
''' <summary>
''' Implemented by each row control of a multi-row input. Data moves between the row's controls and
''' its cデータ_基本 through Data2Screen and Screen2Data.
''' </summary>
Public Interface IMultiRowControl
    ''' <summary>
    ''' 複数行Ctl 毎の連番
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property RowID() As Integer

    ''' <summary>
    ''' 自身が選択された(True)か否(False)か
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property IsSelected() As Boolean

    ''' <summary>
    ''' Despite the Get prefix, this is a read-write property that holds the row's data object.
    ''' </summary>
    Property GetDataClass() As cデータ_基本

    ''' <summary>
    ''' データをコントロールに表示する
    ''' </summary>
    ''' <remarks></remarks>
    Sub Data2Screen()
    ''' <summary>
    ''' 現在の画面の状態をデータに格納する
    ''' </summary>
    ''' <remarks></remarks>
    Sub Screen2Data()

    ''' <summary>
    ''' Exposes the row as a plain Windows Forms Control, so callers can place it and handle it
    ''' without knowing the concrete row type.
    ''' </summary>
    ReadOnly Property myControl() As System.Windows.Forms.Control
    ReadOnly Property myPaintTargetControl() As System.Windows.Forms.Control
    ReadOnly Property myPaintRaiseControls() As System.Windows.Forms.Control()
    ''' <summary>
    ''' 複数行Ctlから「何か」のイベントが発生した場合、Raiseする
    ''' </summary>
    ''' <remarks></remarks>
    Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Click and Enter are raised in addition to TextChanged, so a listener can tell a click or a
    ''' focus change apart from an edit.
    ''' </summary>
    Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Event Enter(ByVal sender As Object, ByVal e As System.EventArgs)
End Interface

''' <summary>
''' (1)新規作成、(2)コピー作成時の、関連するテーブルのデータリストを生成
''' (3)複写作成時などに、関連するテーブルデータを調整する
'''      複写作成時に複写した旨のフラグを有効にする
''' (4)削除時の処理
''' </summary>
''' <remarks></remarks>
Public Interface ITargetExecuterOf計画書系_新規_複写_削除
    ''' <summary>
    ''' 新規作成時に関連するテーブルのデータリストを生成する
    ''' </summary>
    ''' <param name="argList"></param>
    ''' <remarks></remarks>
    Sub Create新規作成時_関連データリストインスタンス(ByVal argList As System.Collections.Generic.List(Of cデータ_基本), ByVal adoObj As cAdo)

    ''' <summary>
    ''' 複写作成時などに、関連するテーブルデータを調整する
    '''      複写作成時に複写した旨のフラグを有効にする
    ''' </summary>
    ''' <remarks></remarks>
    Sub Create複写作成時_関連データリストインスタンス(ByVal argList As System.Collections.Generic.List(Of cデータ_基本), ByVal adoObj As cAdo)

    ''' <summary>
    ''' 削除時に関連するテーブルデータを調整する
    ''' </summary>
    ''' <remarks></remarks>
    Sub Create削除時_関連データリストインスタンス(ByVal argList As System.Collections.Generic.List(Of cデータ_基本), ByVal adoObj As cAdo)


    ''' <summary>
    ''' 新規作成処理時に関連するテーブルデータを生成する（主に実行中時にtrue)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function 新規作成時の処理AtSaveDataLocked(ByVal adoObj As cAdo) As Boolean

    ''' <summary>
    ''' Read-write flag for whether copy processing is running. Implementers read it to tell a copy
    ''' apart from a new creation.
    ''' </summary>
    Property IsRunning複写処理() As Boolean

End Interface


''' <summary>
''' 配列をList化して処理したのち、配列に戻す場合、不要なデータを除去するためのinterface
''' </summary>
''' <typeparam name="T"></typeparam>
''' <remarks></remarks>
Public Interface InterfaceListToArray(Of T)
    ''' <summary>
    ''' 削除すべきならTrueを返す
    ''' </summary>
    ''' <param name="TargetData">対象データ</param>
    ''' <param name="deletedData">Listから削除されたデータ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Is削除条件(ByVal TargetData As T, ByVal deletedData As T) As Boolean
End Interface

#End Region

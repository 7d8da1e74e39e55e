''' <summary>
''' Lays out multi-line cell text for printing as rows of cells, with each cell splitting into one
''' column of line entries. A PrintSentenceOneLineList pads every cell's ArraySentence to the row's
''' longest length and then builds the line entries one line index at a time, marking the first and
''' last lines. PrintOneLineStringColumListGroup then pads shorter columns with empty lines so that
''' all columns have equal height. While printing, a column records the c印刷_Cell produced for each
''' line and merges them when it reaches the line flagged as last.
''' </summary>
Public Class PrintPageBreak

    ''' <summary>
    ''' Holds the columns that must print to the same height; the padding happens only when
    ''' SetLinesMaxSentenceLength is called.
    ''' </summary>
    Public Class PrintOneLineStringColumListGroup : Inherits List(Of PrintOneLineStringColumList)

        Private mSentenceLength As Integer
        Public ReadOnly Property SentenceLength As Integer
            Get
                Return mSentenceLength
            End Get
        End Property

        ''' <summary>
        ''' 縦方向（リスト内の項目数）の最長を調べるメソッド
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub SetLinesMaxSentenceLength()

            mSentenceLength = 0

            For Each OneLineStringColumList As PrintOneLineStringColumList In Me '要素数の最大を調べる

                If mSentenceLength < OneLineStringColumList.Count Then

                    mSentenceLength = OneLineStringColumList.Count

                End If

            Next

            ' Padding must follow the max scan, because AjustmentHeightInList reads
            ' mSentenceLength.
            AjustmentHeightInList()

        End Sub

        Private Sub AjustmentHeightInList()

            Dim DiffSentenceLength As Integer
            Dim LastPrintOneLineString As PrintOneLineString

            For Each OneLineStringColumList As PrintOneLineStringColumList In Me

                ' Example: with a maximum of 5 and a column of 3 lines, Diff is 2. The old third
                ' line loses IsLastLine, and two empty lines are appended, the second of them
                ' flagged as last.
                LastPrintOneLineString = OneLineStringColumList.Item(OneLineStringColumList.Count - 1)
                DiffSentenceLength = Me.mSentenceLength - OneLineStringColumList.Count '行数の違い

                If DiffSentenceLength > 0 Then  '行数の違いがあるそんな時は＝新聞型の行の時
                    LastPrintOneLineString.IsLastLine = False  '新聞型の行の時は、一段組みの時の最終行を最終行にしない
                End If

                For X As Integer = 1 To DiffSentenceLength

                    ' The padding cell comes from the parent cell's CreateNullCell, so the filler
                    ' prints with that cell's own PrintParts behaviour.
                    Dim pPrintOneLineString As PrintOneLineString = New PrintPageBreak.PrintOneLineString("", LastPrintOneLineString.ParentPrintSentenceCell.CreateNullCell(OneLineStringColumList))
                    If X = DiffSentenceLength Then
                        pPrintOneLineString.IsLastLine = True
                    End If
                    OneLineStringColumList.Add(pPrintOneLineString)
                Next

            Next
        End Sub

    End Class

    Public MustInherit Class AbstracePrintSentenceCell

        Public Property ArraySentence As String()
        Protected mColumCollection As PrintOneLineStringColumList
        Public ReadOnly Property ColumCollection As PrintOneLineStringColumList
            Get
                Return mColumCollection
            End Get
        End Property

        Public MustOverride Sub PrintParts(ByVal argCount As Integer, ByVal printWidth As Integer, ByRef PrintStartTop As Integer, ByVal pdList As List(Of c印刷_Cell), ByVal argOneLineString As PrintOneLineString, ByRef argLeft As Integer, ByVal argWidth As Integer)
        Public MustOverride Function CreateNullCell(ByVal argColumCollection As PrintOneLineStringColumList) As AbstracePrintSentenceCell

        ''' <summary>
        ''' Index 1 is flagged as first because CreatePrintCellList starts at 1, which means element
        ''' 0 of ArraySentence never becomes a line. With a length of 2, index 1 is both first and
        ''' last.
        ''' </summary>
        Public Sub CreateOneLineString(ByVal index As Integer)
            Dim pPrintOneLineString As New PrintOneLineString(ArraySentence(index), Me)
            If index = 1 Then
                pPrintOneLineString.IsFastLine = True
            End If
            If index = (ArraySentence.Length - 1) Then
                pPrintOneLineString.IsLastLine = True
            End If
            mColumCollection.Add(pPrintOneLineString)
        End Sub
    End Class

    Public Class PrintOneLineStringColumList : Inherits List(Of PrintOneLineString)

        Public Property ColumCellList As List(Of c印刷_Cell)

        Public Sub New()
            ColumCellList = New List(Of c印刷_Cell)
        End Sub

        Public Overridable Sub doPrint(ByVal index As Integer, ByVal argCount As Integer, ByVal printWidth As Integer, ByRef PrintStartTop As Integer, ByVal pdList As List(Of c印刷_Cell), ByVal argOneLineString As PrintOneLineString, ByRef argLeft As Integer, ByVal argWidth As Integer, ByVal argOneLineStringColumList As PrintOneLineStringColumList)

            ' PrintParts is expected to append its cell to pdList, because the last entry is taken
            ' as this line's cell.
            Me(index).ParentPrintSentenceCell.PrintParts(argCount, printWidth, PrintStartTop, pdList, argOneLineString, argLeft, argWidth)
            ColumCellList.Add(pdList(pdList.Count - 1))

            If Me(index).IsLastLine Then
                CellMergeInList(pdList)
            End If

        End Sub

        Public Overridable Sub CellMergeInList(ByVal pdList As List(Of c印刷_Cell))

            If ColumCellList.Count > 0 Then
                Dim pc印刷_Cell As New c印刷_Cell
                ' Each recorded cell is merged with the first recorded cell, using their current
                ' positions in pdList. The list is then cleared so the next cell group starts
                ' fresh.
                Dim IndexStart As Integer = pdList.IndexOf(ColumCellList(0))
                For X As Integer = 1 To ColumCellList.Count - 1
                    Dim IndexEnd As Integer = pdList.IndexOf(ColumCellList(X))
                    pc印刷_Cell.CellMerge(pdList, IndexStart, IndexEnd, False)
                Next
                ColumCellList = New List(Of c印刷_Cell)
            End If

        End Sub

    End Class

    ''' <summary>
    ''' A column that prints its lines without recording their cells, so no frame merge ever happens
    ''' for it.
    ''' </summary>
    Public Class PrintOneLineStringColumListNotMergeFrame : Inherits PrintOneLineStringColumList

        Public Overrides Sub doPrint(ByVal index As Integer, ByVal argCount As Integer, ByVal printWidth As Integer, ByRef PrintStartTop As Integer, ByVal pdList As List(Of c印刷_Cell), ByVal argOneLineString As PrintOneLineString, ByRef argLeft As Integer, ByVal argWidth As Integer, ByVal argOneLineStringColumList As PrintOneLineStringColumList)

            Me(index).ParentPrintSentenceCell.PrintParts(argCount, printWidth, PrintStartTop, pdList, argOneLineString, argLeft, argWidth)

        End Sub

        Public Overrides Sub CellMergeInList(ByVal pdList As List(Of c印刷_Cell))

        End Sub

    End Class

    Public Class PrintOneLineString

        Public Property IsLastLine As Boolean
        Public Property IsFastLine As Boolean
        Private mParentPrintSentenceCell As AbstracePrintSentenceCell
        Public ReadOnly Property ParentPrintSentenceCell As AbstracePrintSentenceCell
            Get
                Return mParentPrintSentenceCell
            End Get
        End Property

        Public Property Text As String

        Public Sub New(argText As String, argPrintSentenceCell As AbstracePrintSentenceCell)
            Text = argText
            mParentPrintSentenceCell = argPrintSentenceCell

        End Sub

        Public Overrides Function ToString() As String

            Return MyBase.ToString & " IsFirst:" & IsFastLine & " IsLast:" & IsLastLine & " Text:" & Text

        End Function

    End Class
    Public Class PrintSentenceOneLineListGroup : Inherits List(Of PrintSentenceOneLineList)

        ''' <summary>
        ''' Each row contributes its padded line count, so the value is only meaningful after
        ''' SetMaxSentenceNumber has run on every row.
        ''' </summary>
        Public ReadOnly Property SentenceLengthSum As Integer

            Get

                Dim Sum As Integer = 0
                For i As Integer = 0 To Count - 1
                    Sum += Item(i).SentenceLength
                Next
                Return Sum

            End Get

        End Property

        Public Overrides Function ToString() As String
            Return MyBase.ToString & " LengthSum:" & SentenceLengthSum
        End Function

    End Class

    Public Class PrintSentenceOneLineList : Inherits List(Of AbstracePrintSentenceCell)

        Private mSentenceLength As Integer
        Public ReadOnly Property SentenceLength As Integer
            Get
                Return mSentenceLength
            End Get
        End Property

        ''' <summary>
        ''' 新規でカラムを生成する時にカラム数の最大数を調べるメソッド
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub SetMaxSentenceNumber()

            Dim MaxSentenceNumber As Integer = 0

            For i As Integer = 0 To Count - 1 '最大長を探すループ
                ' Example: cells with arrays of length 3 and 2 give a maximum of 3. ReDim Preserve
                ' extends the second array to 3 and leaves the new element Nothing.
                If MaxSentenceNumber < Item(i).ArraySentence.Length Then
                    MaxSentenceNumber = Item(i).ArraySentence.Length
                End If
            Next

            For X As Integer = 0 To Count - 1 '長さを合わせるためのループ
                Dim pPrintSentenceCell As AbstracePrintSentenceCell = Item(X)
                Dim pArray As String() = pPrintSentenceCell.ArraySentence
                ReDim Preserve pArray(MaxSentenceNumber - 1)
                pPrintSentenceCell.ArraySentence = pArray
            Next

            mSentenceLength = MaxSentenceNumber

        End Sub

        Public Sub CreatePrintCellList()

            SetMaxSentenceNumber()

            ' The loop is outer by line and inner by cell, so every cell gains its line N before
            ' any cell gains line N+1. Padded Nothing entries become lines too, and the last of
            ' them is flagged as last.
            For SentenceIndex As Integer = 1 To SentenceLength - 1

                For Each pPrintSentenceCell As AbstracePrintSentenceCell In Me
                    pPrintSentenceCell.CreateOneLineString(SentenceIndex)
                Next

            Next

        End Sub

    End Class

End Class

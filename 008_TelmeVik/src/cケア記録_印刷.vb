' Prepares care-record data for a vertical printed report and opens its preview. make改ページデータ turns
' each record into a row of four cells (date and time, category, content, recorder) and groups the
' cells by column for page-break handling. The two Is… helpers answer page-break questions about a
' single line, including whether a photo still fits on the page. The constructor stores the
' records and search conditions, and rpt印刷 hands them with the titles to an rptケア記録 report shown
' in a portrait preview. The nested cell classes hold text already split into lines, plus the
' emphasis flag and the photo key.
Imports System.Collections.Generic
Public Class cケア記録_印刷
    Inherits Abstractドキュメント_FC縦書き帳票_利用者指定
    Private mListIデータ_ケア記録 As List(Of Iデータ_ケア記録)
    Private m検索条件 As cケア記録_データ_検索条件.検索条件
    Private m帳票タイトル, m記録日時タイトル As String
    ''' <summary>
    ''' The header data goes to the base class; the records, conditions and titles are kept only for
    ''' rpt印刷.
    ''' </summary>
    Public Sub New(ByVal argタイトル As String, ByVal arg利用者データ As cCashRiyosya, ByVal arg要介護度 As String, ByVal arg作成者 As String, ByVal arg印刷日 As System.DateTime, ByVal arg事業所名 As String, ByVal argFooterタイトル As String, ByVal argListIデータ_ケア記録 As List(Of Iデータ_ケア記録), ByVal arg検索条件 As cケア記録_データ_検索条件.検索条件, ByVal arg帳票タイトル As String, ByVal arg記録日時タイトル As String)
        MyBase.New(argタイトル, arg利用者データ, arg要介護度, arg作成者, arg印刷日, arg事業所名, argFooterタイトル)
        Me.mListIデータ_ケア記録 = argListIデータ_ケア記録
        Me.m検索条件 = arg検索条件
        Me.m帳票タイトル = arg帳票タイトル
        Me.m記録日時タイトル = arg記録日時タイトル
    End Sub

    Protected Overrides Function MakePrintDataListOfList() As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))
        Return Nothing
    End Function
    ''' <summary>
    ''' True only when NowLine is the last line index of the page (PageLines - 1) and the line is
    ''' the first line of its item. Neither ByRef argument is changed.
    ''' </summary>
    Public Shared Function Is描画可能残り1行で項目毎の先頭行(ByVal argPrintOneLineString As PrintPageBreak.PrintOneLineString, ByRef PageLines As Integer, ByRef NowLine As Integer) As Boolean
        Return (NowLine = PageLines - 1) And argPrintOneLineString.IsFastLine
    End Function

    ''' <summary>
    ''' The parent cell must be a PrintSentenceCell内容, or the cast fails. With 16 padding lines
    ''' reserved above the text, a photo needs at least 16 remaining lines, so with PageLines 40 and
    ''' NowLine 30 only 10 remain and this returns True.
    ''' </summary>
    Public Shared Function Is当ページに経過記録の写真が描画できない(ByVal argPrintOneLineString As PrintPageBreak.PrintOneLineString, ByVal PageLines As Integer, ByVal NowLine As Integer) As Boolean
        Dim rtn As Boolean = argPrintOneLineString.IsFastLine And CType(argPrintOneLineString.ParentPrintSentenceCell, PrintSentenceCell内容).Is写真あり And (PageLines - NowLine) < 16
        Return rtn
    End Function
    ''' <summary>
    ''' Every row's cells are built against the same four column lists, so column N of each row
    ''' lands in one shared list. The group is returned in the order date, category, content,
    ''' recorder. The numbers 16, 9, 29 and 8 are the line lengths used to split each column's text.
    ''' </summary>
    Public Shared Function make改ページデータ(ByVal argListIデータ_ケア記録 As List(Of Iデータ_ケア記録), ByVal arg検索条件 As cケア記録_データ_検索条件.検索条件) As PrintPageBreak.PrintOneLineStringColumListGroup
        Dim m記録日時CollectionList As New PrintPageBreak.PrintOneLineStringColumList
        Dim m分類CollectionList As New PrintPageBreak.PrintOneLineStringColumList
        Dim m内容CollectionList As New PrintPageBreak.PrintOneLineStringColumList
        Dim m記録者CollectionList As New PrintPageBreak.PrintOneLineStringColumList
        Dim rtn As PrintPageBreak.PrintOneLineStringColumListGroup
        Dim l1行StringCollectionGroup As New PrintPageBreak.PrintSentenceOneLineListGroup
        For ii = 0 To argListIデータ_ケア記録.Count - 1
            If Is経過記録で印刷対象(argListIデータ_ケア記録(ii)) Then
                Dim l1行StringCollection As New PrintPageBreak.PrintSentenceOneLineList
                Dim is強調印刷 As Boolean = Get強調印刷有りFromデータ経過記録(argListIデータ_ケア記録(ii))
                Dim key写真 As String = Get写真バイナリキーFromデータ経過記録(argListIデータ_ケア記録(ii))
                ' A record with a photo gets blank lines prepended, so its content cell is tall
                ' enough for the picture.
                Dim s内容 As String = Get写真あり時の高さ補完改行付Text(argListIデータ_ケア記録(ii).GetString内容, key写真)
                l1行StringCollection.Add(New PrintSentenceCellNormalText(is強調印刷, Get記録日時_Format(argListIデータ_ケア記録(ii).GetString記録日時), 16, m記録日時CollectionList))
                l1行StringCollection.Add(New PrintSentenceCellNormalText(is強調印刷, argListIデータ_ケア記録(ii).GetString分類, 9, m分類CollectionList))
                l1行StringCollection.Add(New PrintSentenceCell内容(is強調印刷, s内容, 29, m内容CollectionList, key写真))
                If argListIデータ_ケア記録(ii).Getサービス種類 Is Nothing OrElse argListIデータ_ケア記録(ii).Getサービス種類.Length = 0 Then
                    l1行StringCollection.Add(New PrintSentenceCellNormalText(is強調印刷, argListIデータ_ケア記録(ii).GetString記録者, 8, m記録者CollectionList))
                Else
                    Dim サービス名 As String = ""
                    ' Getサービス種類 is a comma-separated list; each code is mapped to its short name,
                    ' and the names are stacked one per line under the recorder name.
                    For Each stype As String In Split(argListIデータ_ケア記録(ii).Getサービス種類, ",")
                        If サービス名 <> "" Then サービス名 &= Environment.NewLine
                        サービス名 &= KaigoSeriveTypeInfos.getサービス種類情報(en.StringToenum(Of en.サービス種類)(stype, True)).短縮名称
                    Next
                    l1行StringCollection.Add(New PrintSentenceCellNormalText(is強調印刷, argListIデータ_ケア記録(ii).GetString記録者 & vbCrLf & サービス名, 8, m記録者CollectionList))
                End If
                l1行StringCollection.CreatePrintCellList()
                l1行StringCollectionGroup.Add(l1行StringCollection)
            End If
        Next
        rtn = New PrintPageBreak.PrintOneLineStringColumListGroup
        rtn.Add(m記録日時CollectionList)
        rtn.Add(m分類CollectionList)
        rtn.Add(m内容CollectionList)
        rtn.Add(m記録者CollectionList)
        ' Called only after all four columns are filled, so the line lengths are set across every
        ' row.
        rtn.SetLinesMaxSentenceLength()
        Return rtn
    End Function
    ''' <summary>
    ''' Progress records (経過記録) print only when 印刷オプション is "1"; every other record type always
    ''' prints.
    ''' </summary>
    Private Shared Function Is経過記録で印刷対象(ByVal argIデータ_経過記録 As Iデータ_ケア記録) As Boolean
        If TypeOf argIデータ_経過記録 Is cデータ_ケア記録用_経過記録 Then
            Return CType(argIデータ_経過記録, cデータ_ケア記録用_経過記録).印刷オプション = "1"
        Else
            '経過記録でなければ、区分に関係なく最終的に選択されたものは全て印字
            Return True
        End If
    End Function
    Private Shared Function Get強調印刷有りFromデータ経過記録(ByVal argIデータ_経過記録 As Iデータ_ケア記録) As Boolean
        If TypeOf argIデータ_経過記録 Is cデータ_ケア記録用_経過記録 Then
            Return CType(argIデータ_経過記録, cデータ_ケア記録用_経過記録).強調印字オプション = "1"
        Else
            Return False
        End If
    End Function
    Private Shared Function Get写真バイナリキーFromデータ経過記録(ByVal argIデータ_経過記録 As Iデータ_ケア記録) As String
        If TypeOf argIデータ_経過記録 Is cデータ_ケア記録用_経過記録 Then
            Return CType(argIデータ_経過記録, cデータ_ケア記録用_経過記録).写真バイナリキー
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Adds 16 CrLf before the text only when a photo key is present. This matches the 16-line
    ''' check in Is当ページに経過記録の写真が描画できない.
    ''' </summary>
    Private Shared Function Get写真あり時の高さ補完改行付Text(ByVal argText As String, ByVal argKey写真 As String) As String
        Dim rtnText As String = ""
        If argKey写真 <> "" Then
            For ii As Integer = 1 To 16
                rtnText &= vbCrLf
            Next
        End If
        rtnText &= argText
        Return rtnText
    End Function
    ''' <summary>
    ''' Values of 25 bytes or fewer come back unchanged. Longer values are split at the first CrLf,
    ''' or after character 14 when there is none. The second part is then left-padded with
    ''' half-width spaces until it reaches 27 bytes, so a 20-byte tail gains 7 spaces.
    ''' </summary>
    Private Shared Function Get記録日時_Format(ByVal arg記録日時 As String) As String
        If fc.s文字関係.ByteLengthFromString(arg記録日時) > 25 Then
            Dim arg(0) As String : arg(0) = vbCrLf
            Dim list() As String = arg記録日時.Split(arg, StringSplitOptions.None)
            Dim s2 As String
            If list.Length > 1 Then
                s2 = list(1)
                Do While fc.s文字関係.ByteLengthFromString(s2) < 27
                    s2 = s2.PadLeft(s2.Length + 1) '半角空白加算
                Loop
                Return list(0) & vbCrLf & s2
            End If
            s2 = arg記録日時.Substring(14, arg記録日時.Length - 14)
            Do While fc.s文字関係.ByteLengthFromString(s2) < 27
                s2 = s2.PadLeft(s2.Length + 1) '半角空白加算
            Loop
            Return arg記録日時.Substring(0, 14) & vbCrLf & s2
        Else
            Return arg記録日時
        End If
    End Function

    Public Sub rpt印刷(ByVal argタイトル As String, ByVal arg利用者データ As cCashRiyosya, ByVal arg要介護度 As String, ByVal arg作成者 As String, ByVal arg印刷日 As System.DateTime, ByVal arg事業所名 As String, ByVal argFooterタイトル As String)
        ' Uses the titles passed in here, not the ones given to the constructor, but the records
        ' and conditions stored by the constructor.
        Dim cr As New FcReports.c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.縦, argタイトル, fcReport印刷.Get印刷設定(True, True), False)
        Dim lst帳票 As New List(Of DataDynamics.ActiveReports.ActiveReport)
        Dim r As New rptケア記録(argタイトル, arg利用者データ, arg要介護度, arg作成者, arg印刷日, arg事業所名, argFooterタイトル, mListIデータ_ケア記録, m検索条件, m帳票タイトル, m記録日時タイトル)
        lst帳票.Add(r)
        cr.Show(lst帳票)

    End Sub
    Public Class PrintSentenceCellNormalText
        Inherits PrintPageBreak.AbstracePrintSentenceCell
        Private mText As String
        Private mIs強調表示 As Boolean
        Public Overrides Function ToString() As String
            Return MyBase.ToString & " Text:" & mText
        End Function
        Public ReadOnly Property Text() As String
            Get
                Return Me.mText
            End Get
        End Property
        Public ReadOnly Property Is強調表示() As Boolean
            Get
                Return Me.mIs強調表示
            End Get
        End Property
        Public Sub New(ByVal argIs強調表示 As Boolean, ByVal argText As String, ByVal LineLength As Integer, ByVal argColumCollection As PrintPageBreak.PrintOneLineStringColumList)
            Me.mIs強調表示 = argIs強調表示
            Me.mText = argText
            ' The text is split into lines of at most LineLength at creation, so later changes
            ' cannot reflow it.
            Me.ArraySentence = m印刷処理.MakeSentence(Me.mText, LineLength, vbCrLf, False)
            Me.mColumCollection = argColumCollection
        End Sub

        ''' <summary>
        ''' Gives an empty, non-emphasized cell of width 1 bound to the given column.
        ''' </summary>
        Public Overrides Function CreateNullCell(ByVal argColumCollection As PrintPageBreak.PrintOneLineStringColumList) As PrintPageBreak.AbstracePrintSentenceCell
            Return New PrintSentenceCellNormalText(False, "", 1, argColumCollection)
        End Function
        Public Overrides Sub PrintParts(ByVal argCount As Integer, ByVal printWidth As Integer, ByRef PrintStartTop As Integer, ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal argOneLineString As PrintPageBreak.PrintOneLineString, ByRef argLeft As Integer, ByVal argWidth As Integer)
        End Sub
    End Class

    Public Class PrintSentenceCell内容
        Inherits PrintSentenceCellNormalText
        Private mKey写真 As String
        Public ReadOnly Property Key写真() As String
            Get
                Return mKey写真
            End Get
        End Property
        Public ReadOnly Property Is写真あり() As Boolean
            Get
                ' Any non-empty key counts as having a photo; it is the same key make改ページデータ used
                ' to decide the padding.
                Return Me.mKey写真 <> ""
            End Get
        End Property
        Public Sub New(ByVal argIs強調表示 As Boolean, ByVal argText As String, ByVal LineLength As Integer, ByVal argColumCollection As PrintPageBreak.PrintOneLineStringColumList, ByVal argKey写真 As String)
            MyBase.New(argIs強調表示, argText, LineLength, argColumCollection)
            Me.mKey写真 = argKey写真
        End Sub

        Public Overrides Sub PrintParts(ByVal argCount As Integer, ByVal printWidth As Integer, ByRef PrintStartTop As Integer, ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal argOneLineString As PrintPageBreak.PrintOneLineString, ByRef argLeft As Integer, ByVal argWidth As Integer)
        End Sub
    End Class

End Class

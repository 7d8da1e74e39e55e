' Holds the basic-information record of a provided-service plan: the user, emergency contact,
' attending physician, support office and insurance/certification fields. The constructor calls
' ModifyList for the key fields and creates a shared ExecuterOf計画書系_新規_複写_削除 bound to Me. The
' save, lock and delete overrides run the base class first and then hand off to that executor. The
' interface members supply the three related status-record objects and assign new key numbers at
' save time. PrintKeikakusyoHeader appends the title and header-grid cells to pdList and reports
' through RefTop where the body may start.
Option Strict Off
Option Explicit On
Imports VBPrintLib
''' <summary>
''' 計画書関連
''' </summary>
''' <remarks></remarks>
Partial Public MustInherit Class Abstractデータ_提供サービス計画書_基本情報v5
    Inherits cデータ_基本
    Implements ITargetExecuterOf計画書系_新規_複写_削除

    ''' <summary>
    ''' Plan-basis key. It is assigned in 新規作成時の処理AtSaveDataLocked from the table maximum and is
    ''' embedded in the filter that selects the related status records.
    ''' </summary>
    Public PK_計画基準 As Integer

    ''' <summary>
    ''' Sequence number computed per user and service category, so two users can each have plan
    ''' number 1.
    ''' </summary>
    Public 計画書番号 As Integer
    Public サービス区分 As Integer

    Public FK_利用者 As String
    Public 利用者_氏名 As String
    Public 計画基準日 As Date
    Public 利用者_郵便番号 As String
    Public 利用者_住所1 As String
    Public 利用者_住所2 As String
    Public 利用者_TEL As String
    Public 緊急連絡先_氏名 As String
    Public 緊急連絡先_続柄 As String
    Public 緊急連絡先_郵便番号 As String
    Public 緊急連絡先_住所1 As String
    Public 緊急連絡先_住所2 As String
    Public 緊急連絡先_住所3 As String
    Public 緊急連絡先_TEL As String
    Public 主治医_医師名 As String
    Public 主治医_TEL As String
    Public 主治医_病院名1 As String
    Public 主治医_病院名2 As String
    Public 主治医住所_郵便番号 As String
    Public 主治医住所_都道府県 As String
    Public 主治医住所_市区町村 As String
    Public 主治医住所_その他 As String
    Public 主治医_FAX As String
    Public 支援事業所_名称 As String
    Public 支援事業所_番号 As String
    Public 支援事業所_ケアマネ As String
    Public 支援事業所_TEL As String
    Public 被保険者番号 As String
    Public 要介護度 As String
    Public 保険者番号 As String
    Public 認定有効期間開始 As Date
    Public 認定有効期間終了 As Date
    Public 保険者名 As String
    Public 家族図 As String
    Public 職業 As String
    Public 本人連絡先_都道府県 As String
    Public 本人連絡先_市区町村 As String


    ' 計画書系データ新規入力時・複写作成時の処理基底クラス
    Protected Property executor新規_複写 As ExecuterOf計画書系_新規_複写_削除

    ''' <summary>
    ''' 計画書系データの新規作成時関連データクラスインスタンス生成処理。
    ''' </summary>
    ''' <param name="argList"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Create関連データリストインスタンスExtracted(ByVal argList As List(Of cデータ_基本))

        ' Filter shared by all three related records. Single quotes in FK_利用者 are doubled so the
        ' literal stays closed, and the numeric keys are also quoted. Example: FK_利用者 "A'1", PK
        ' 12, category 3 gives [FK_利用者] = 'A''1' And [FK_計画基準] ='12' And [サービス区分] = '3'.
        Dim st As String = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}' And [サービス区分] = '{2}'", Replace(FK_利用者, "'", "''"), PK_計画基準, サービス区分)

        ' Each status-record object gets the same filter string, so all three are bound to this
        ' plan's user, plan key and service category.
        Dim tyousa1 As New cデータ_提供サービス計画書_利用者状況記録1v5
        tyousa1.SQL_Find = st
        Dim tyousa2 As New cデータ_提供サービス計画書_利用者状況記録2
        tyousa2.SQL_Find = st
        Dim tyousa3 As New cデータ_提供サービス計画書_利用者状況記録3
        tyousa3.SQL_Find = st


        ' Appends to the caller's list without clearing it, in the fixed order 1, 2, 3. Calling
        ' twice on one list adds six objects.
        argList.Add(tyousa1)
        argList.Add(tyousa2)
        argList.Add(tyousa3)


    End Sub

    ''' <summary>
    ''' New, copy and delete all use the same helper and ignore adoObj. Overriding
    ''' Create関連データリストインスタンスExtracted in a subclass therefore changes all three cases at once.
    ''' </summary>
    Public Overridable Sub Create新規作成時_関連データリストインスタンス(ByVal argList As List(Of cデータ_基本), ByVal adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create新規作成時_関連データリストインスタンス

        Create関連データリストインスタンスExtracted(argList)

    End Sub

    Public Overridable Sub Create削除時_関連データリストインスタンス(ByVal argList As List(Of cデータ_基本), ByVal adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create削除時_関連データリストインスタンス

        Create関連データリストインスタンスExtracted(argList)

    End Sub

    Public Overridable Sub Create複写作成時_関連データリストインスタンス(ByVal argList As List(Of cデータ_基本), ByVal adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create複写作成時_関連データリストインスタンス

        Create関連データリストインスタンスExtracted(argList)

    End Sub

    ''' <summary>
    ''' Backing flag for IsRunning複写処理. It starts False, and nothing in this class reads it except
    ''' the property getter.
    ''' </summary>
    Private is複写 As Boolean = False
    Public Property IsRunning複写処理() As Boolean Implements ITargetExecuterOf計画書系_新規_複写_削除.IsRunning複写処理
        Get
            Return is複写
        End Get
        Set(ByVal Value As Boolean)
            is複写 = Value
        End Set
    End Property

    ''' <summary>
    ''' データクラスの新規作成時のデータ処理．
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function 新規作成時の処理AtSaveDataLocked(ByVal adoObj As cAdo) As Boolean Implements ITargetExecuterOf計画書系_新規_複写_削除.新規作成時の処理AtSaveDataLocked

        'PK_計画基準 を計算し割り当て・仮登録
        PK_計画基準 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_基本情報", "PK_計画基準", True, "")

        '計画書番号を求める
        計画書番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_基本情報", "計画書番号", _
                   False, String.Format("[FK_利用者] = '{0}' And [サービス区分] = '{1}'", Replace(FK_利用者, "'", "''"), サービス区分))

        ' The result is always True. Any failure from the two lookups surfaces as an exception
        ' rather than a False return.
        Return True

    End Function

    ''' <summary>
    ''' Uses the runtime type, so an instance of a concrete subclass reports that subclass rather
    ''' than this abstract class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type

        Return Me.GetType

    End Function



    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' ModifyList runs for the key and identity fields after the base constructor has received
        ' itemList and the table name.
        ModifyList("PK_計画基準")

        ModifyList("計画書番号")

        ModifyList("サービス区分")
        ModifyList("FK_利用者")
        ModifyList("利用者_氏名")
        ModifyList("計画基準日")

        ' The executor is created last and bound to this instance. The save, lock and delete
        ' overrides below dereference it without a null check, so it must exist before any of them
        ' run.
        executor新規_複写 = New ExecuterOf計画書系_新規_複写_削除(Me)

    End Sub

    ''' <summary>
    ''' 削除のための要素追加
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="isNew"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Delegates entirely to the executor, with no base-class call.
        Return executor新規_複写.SaveData_Lock直後(adoObj, isNew)
    End Function
    ''' <summary>
    ''' 更新時処理
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="isNew"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Base save runs first. If it fails, the executor step is skipped and False is returned.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then
            Return False
        End If
        Return executor新規_複写.SaveData_Ado(adoObj, isNew)
    End Function
    ''' <summary>
    ''' 削除ルーチン
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        ' Same ordering as saving: the base delete must succeed before the executor deletes
        ' anything.
        If Not MyBase.DeleteData_Ado(adoObj) Then
            Return False
        End If
        Return executor新規_複写.DeleteData_Ado(adoObj)
    End Function


    ''' <summary>
    ''' 計画書系印刷用ヘッダータイトル出力
    ''' </summary>
    ''' <param name="printWidth"></param>
    ''' <param name="pdList"></param>
    ''' <param name="RefTop"></param>
    ''' <param name="argタイトル"></param>
    ''' <remarks></remarks>
    Sub PrintKeikakusyoHeader(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                              ByVal argタイトル As String, ByVal Is介護予防 As Boolean)

        ' argタイトルには"利用者状況記録"が渡されることがある。この場合は，"介護予防"タイトルをはずす

        'セル
        Dim pdCell As c印刷_Cell

        '連絡先　住所
        Dim pdCell連絡先住所 As c印刷_Cell
        ' Rows are built by chaining CellCopy calls. Each returned cell becomes the cursor and is
        ' then relabelled and resized. These extra variables keep a cell from an earlier row so
        ' that a later row can be started beneath it.
        Dim pdCell連絡先2 As c印刷_Cell
        Dim pdCellかかりつけ医療機関 As c印刷_Cell
        Dim pdCell計画作成担当者 As c印刷_Cell
        Dim pdCell主治医名前 As c印刷_Cell
        Dim pdCell医療機関名2 As c印刷_Cell
        Dim pdCell緊急連絡先続柄 As c印刷_Cell

        '基本位置
        Dim celLeft As Int32
        ' MakeSentence results are read at indices 1 and 2. ReDim Preserve strs(2) is used after
        ' each call so those indices exist even when the text produced fewer lines; anything past
        ' index 2 is discarded.
        Dim strs(0) As String
        ' str連絡先 and str住所本人 are scratch strings. They hold the certification dates first and are
        ' then reused for the user's address and the hospital name.
        Dim str連絡先 As String
        Dim str住所本人 As String
        Dim str住所主治医 As String
        Dim is訪問看護 As Boolean
        ' Despite the variable name, the label fill is mPrintBackColor_Gray. Label cells use it
        ' and value cells are set to white.
        Dim color緑 As System.Drawing.Color = mPrintBackColor_Gray
        Dim is利用者状況記録 As Boolean
        Dim cash利用者 As cCashRiyosya
        ' Exact title match. It both suppresses the 介護予防 prefix and adds the family-diagram and
        ' housing boxes at the end.
        is利用者状況記録 = (argタイトル = "利用者状況記録")
        ' The cached user supplies gender and birth date. Its result is used below without a null
        ' check.
        cash利用者 = mCashManager.Get利用者情報(FK_利用者)

        ' Runtime type test. For the visiting-nursing subclass, names and addresses are laid out
        ' by the c印刷_Cell.f_create helper functions instead of being written to Text1 directly.
        is訪問看護 = TypeOf Me Is cデータ_提供サービス計画書_基本情報_訪問看護

        pdCell = New c印刷_Cell
        pdList.Add(pdCell)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = argタイトル
            ' Example: title "計画書" with Is介護予防 True prints "介護予防計画書". "利用者状況記録" is never prefixed.
            If argタイトル <> "利用者状況記録" And Is介護予防 Then
                .Text1 = "介護予防" + .Text1
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' The title spans the full printWidth at top 100, bottom-aligned with zero height. The
            ' grid starts lower, at top 150.
            .left = 0
            .top = 100
            .height = 0
            .width = printWidth

        End With

        '１行目
        pdCell = New c印刷_Cell
        pdList.Add(pdCell)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "利用者"
            .Text2 = "氏　名"

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            ' celLeft is never assigned, so the first column starts at 0.
            .left = celLeft
            .top = 150
            .height = 70
            .width = 150
            .BackColor = color緑
        End With

        ' The cell below the user-name label is kept as the start of row 2 before pdCell moves
        ' right along row 1.
        pdCell連絡先住所 = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 390
            .BackColor = System.Drawing.Color.White
            If is訪問看護 Then
                ' The name is masked according to the print option and suffixed with 様. The
                ' nursing helper then splits it across the box, preferring a single line.
                Dim t氏名1 As String = append敬称_様など(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_氏名, 0), "様", True)
                Dim cel1 As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行優先後2行分割(pdList, pdCell, t氏名1, 10, 7, " ", 4, 0, 0)
            Else
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_氏名, 0)
            End If
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "性別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 100
            .BackColor = color緑
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = cash利用者.seibetu
            .width = 100
            .BackColor = System.Drawing.Color.White
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "生年月日"

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 180
            .BackColor = color緑
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = fc.d日付関係.和暦YMD(cash利用者.birth, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 310
            .BackColor = System.Drawing.Color.White
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "年齢"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 100
            .BackColor = color緑
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            ' Age is computed at the plan base date, not today, so a reprint of an old plan shows
            ' the age at that time.
            .Text1 = fc.d日付関係.年齢(cash利用者.birth, 計画基準日) & " 歳"  '計画基準日時点の年齢
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 120
            .BackColor = System.Drawing.Color.White

        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "要介護度"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 160
            .BackColor = color緑
        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = 要介護度
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 210
            .BackColor = System.Drawing.Color.White
        End With
        '2行目
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            .Text1 = "被保険者番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Row 2 widths add to 1820 (270+220+220+130+300+680), the same total as row 1
            ' (150+390+100+100+180+310+100+120+160+210).
            .width = 270
            .BackColor = color緑
        End With

        ' The copy below the 被保険者番号 label becomes pdCell, the start of row 3. From here pdCell no
        ' longer refers to row 1.
        pdCell = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.下, 1)
        pdCell連絡先住所 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 被保険者番号, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 220
            .BackColor = System.Drawing.Color.White
        End With

        pdCell連絡先住所 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            .Text1 = "保険者番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 220
            .BackColor = color緑
        End With

        pdCell連絡先住所 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            ' Only the first 6 characters of the insurer number are printed.
            .Text1 = Left(保険者番号, 6)
            .width = 130
            .BackColor = System.Drawing.Color.White
        End With


        pdCell連絡先住所 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            .Text1 = "認定の有効期間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 300
            .BackColor = color緑
        End With

        pdCell連絡先住所 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"

            If Not isNullDate(認定有効期間開始) Then
                str連絡先 = fc.d日付関係.和暦YMD(認定有効期間開始, False)
            Else
                str連絡先 = "　　　年　月　日"
            End If
            If Not isNullDate(認定有効期間終了) Then
                str住所本人 = fc.d日付関係.和暦YMD(認定有効期間終了, False)
            Else
                str住所本人 = "　　　年　月　日"
            End If

            .Text1 = str連絡先 & "～" & str住所本人
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 680
            .BackColor = System.Drawing.Color.White
        End With
        '3行目
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "住　所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 150
            .BackColor = color緑
        End With

        ' The copy below the 住所 label is saved as the start of row 4.
        pdCell連絡先住所 = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "〒 " & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_郵便番号, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 1240
            .BackColor = System.Drawing.Color.White
        End With
        ' Overlay at the same position as the postcode cell. It is frameless, shifted 2 down and
        ' 220 right, so the address prints after the postcode inside the same box.
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pdCell
            .top = .top + 2
            .FontName = "ＭＳ ゴシック"
            .NoFrame = True
            .left = pdCell.left + 220
            str住所本人 = 本人連絡先_都道府県 & 本人連絡先_市区町村 & 利用者_住所1 & 利用者_住所2
            Dim pdCell本人住所 As c印刷_Cell
            If is訪問看護 Then
                pdCell本人住所 = c印刷_Cell.f_create枠内印刷_住所など_1行優先後2行可変(pdList, pdCell, str住所本人, 0, 0, 0, .left - 10, 1020)
            Else
                ' The masked address is wrapped at width 34. Font drops to 8 above 56 bytes. Above
                ' 136 bytes (34*2*2) it is rewrapped at 38 with font 7. Example: 60 bytes gives
                ' width 34 and font 8; 140 bytes gives width 38 and font 7. Byte length is
                ' measured on the unmasked text.
                strs = MakeSentence(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, str住所本人, 0), 34, vbCrLf, False)
                If fc.s文字関係.ByteLengthFromString(str住所本人) > 56 Then
                    .Fontsize = 8
                End If
                If fc.s文字関係.ByteLengthFromString(str住所本人) > 34 * 2 * 2 Then
                    strs = MakeSentence(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, str住所本人, 0), 38, vbCrLf, False)
                    .FontSet(7, "ＭＳ ゴシック", False)
                End If
            End If
            ' In the nursing branch strs still holds only its initial element. After ReDim, Text1
            ' and Text2 are therefore set from unassigned entries, and the helper does the
            ' printing.
            ReDim Preserve strs(2)
            .Text1 = strs(1)
            .Text2 = strs(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 1240
            .BackColor = System.Drawing.Color.White
            .height = .height
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            ' Undoes the overlay's +2 top and +220 left offsets so the phone label lines up with
            ' the row grid again. Row 3 widths are 150+1240+160+270 = 1820.
            .top = .top - 2
            .FontSet(10, "ＭＳ ゴシック", False)
            .NoFrame = False
            .left = pdCell.left - 220
            .Text1 = "電話番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 160
            .BackColor = color緑
            .height = .height
        End With
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_TEL, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 270
            .BackColor = System.Drawing.Color.White
        End With
        '4行目
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            .Text1 = "連絡先"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 150
            ' Height 140 lets the 連絡先 label span both 70-high sub-rows: address and
            ' relationship/name.
            .height = 140
            .BackColor = color緑
        End With
        ' The copy below the tall label becomes pdCell, the start of the physician row.
        pdCell = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.下, 1)
        pdCell連絡先住所 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            .Text1 = "住所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 120
            .height = 70
            .BackColor = color緑
        End With

        ' The copy below the 住所 sub-label is kept as the start of the relationship/name sub-row.
        pdCell連絡先2 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.下, 1)
        ' Despite its name, this variable holds the emergency contact's joined address here.
        str住所主治医 = 緊急連絡先_住所1 & 緊急連絡先_住所2 & 緊急連絡先_住所3
        ' The wrap at 35 is computed before branching. The non-nursing branch prints its two
        ' lines, and the nursing branch discards them.
        strs = MakeSentence(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, str住所主治医, 0), 35, vbCrLf, False)
        ReDim Preserve strs(2)

        pdCell連絡先住所 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            .Text1 = "〒 " & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急連絡先_郵便番号, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 1550
            .BackColor = System.Drawing.Color.White

        End With

        ' Same overlay technique as the user's address: frameless and offset 220 right so the text
        ' follows the postcode.
        pdCell連絡先住所 = pdCell連絡先住所.CellCopy(pdCell連絡先住所, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCell連絡先住所
            .FontName = "ＭＳ ゴシック"
            .NoFrame = True
            .left = .left + 220
            If is訪問看護 Then
                Dim cel緊急連絡先住所 As c印刷_Cell
                cel緊急連絡先住所 = c印刷_Cell.f_create枠内印刷_住所など_1行優先後2行可変(pdList, pdCell連絡先住所, str住所主治医, 0, 0, 0, .left, 1320)
                ' ReDim without Preserve clears the wrapped contact-address lines, so later code
                ' cannot pick them up.
                ReDim strs(2)
            Else
                .Text1 = strs(1)
                .Text2 = strs(2)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 1550
                .BackColor = System.Drawing.Color.White
            End If
        End With

        With pdCell連絡先2
            .Text1 = "続柄"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 120
            .height = 70
            .BackColor = color緑
        End With

        pdCell連絡先2 = pdCell連絡先2.CellCopy(pdCell連絡先2, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先2
            .FontName = "ＭＳ ゴシック"
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 280
            .BackColor = System.Drawing.Color.White
        End With

        ' Frameless overlay for the relationship. In the non-nursing branch, text of 16 or more
        ' bytes drops to font 6, and a leading space pads it from the frame.
        pdCell緊急連絡先続柄 = pdCell連絡先2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdCell緊急連絡先続柄
            .NoFrame = True
            If is訪問看護 Then
                Dim cel続柄 As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, pdCell緊急連絡先続柄, " " & 緊急連絡先_続柄, 0, 0, 0, 0, .width - 2)
            Else
                .Text1 = 緊急連絡先_続柄
                strs = MakeSentence(.Text1, 7, vbCrLf, False)

                ReDim Preserve strs(2)

                If fc.s文字関係.ByteLengthFromString(.Text1) >= 16 Then
                    .FontSet(6, "ＭＳ ゴシック", False)
                End If
                .Text1 = " " & .Text1
            End If
        End With

        pdCell連絡先2 = pdCell連絡先2.CellCopy(pdCell連絡先2, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先2
            .FontName = "ＭＳ ゴシック"
            .Text1 = "氏　名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 140
            .height = 70
            .BackColor = color緑
        End With

        pdCell連絡先2 = pdCell連絡先2.CellCopy(pdCell連絡先2, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先2
            .FontName = "ＭＳ ゴシック"
            .width = 700
            .BackColor = System.Drawing.Color.White
            If is訪問看護 Then
                ' Nursing: the masked contact name gets 様 and is fitted to a single line two units
                ' narrower than the box. The sub-row totals 150+120+280+140+700+160+270 = 1820.
                Dim t所属氏名1 As String = append敬称_様など(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急連絡先_氏名, 0), "様", True)
                Dim cel1 As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, pdCell連絡先2, t所属氏名1, 0, 0, 0, 0, .width - 2)
            Else
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急連絡先_氏名, 0)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        pdCell連絡先2 = pdCell連絡先2.CellCopy(pdCell連絡先2, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先2
            .FontName = "ＭＳ ゴシック"
            .Text1 = "電話番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 160
            .BackColor = color緑
        End With

        pdCell連絡先2 = pdCell連絡先2.CellCopy(pdCell連絡先2, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell連絡先2

            .FontName = "ＭＳ ゴシック"
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急連絡先_TEL, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 270
            .BackColor = System.Drawing.Color.White
        End With

        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "主治医"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 150
            .height = 70
            .BackColor = color緑
        End With
        ' The copy below the 主治医 label is kept as the start of row 5.
        pdCellかかりつけ医療機関 = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)


        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "医療機関名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 210
            .BackColor = color緑
        End With
        str連絡先 = 主治医_病院名1
        ' The hospital name is wrapped at 16 into two lines for the non-nursing layout. Unlike the
        ' other personal fields, it is not masked.
        strs = MakeSentence(str連絡先, 16, vbCrLf, False)
        ReDim Preserve strs(2)

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 590
            .BackColor = System.Drawing.Color.White
            If is訪問看護 Then
                Dim cel1 As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, pdCell, 主治医_病院名1, 0, 0, 0, 0, .width - 4)
            Else
                .Text1 = strs(1)
                .Text2 = strs(2)
            End If

        End With

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "主治医名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 160
            .BackColor = color緑
        End With

        strs = MakeSentence(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医_医師名, 0), 7, vbCrLf, False)
        ReDim Preserve strs(2)
        ' The first line is replaced by the masked doctor name, with full-width spaces turned into
        ' half-width ones, cut to 17 half-width characters.
        strs(1) = fc.s文字関係.Mid_半角文字数指定(Replace(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医_医師名, 0), "　", " "), 17, False)

        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 280
            .BackColor = System.Drawing.Color.White
        End With

        ' The doctor name is printed in a frameless overlay using a proportional font at 9, moved
        ' 14 down into the lower part of the box.
        pdCell主治医名前 = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdCell主治医名前
            .FontSet(9, "ＭＳ Ｐゴシック", False)
            .NoFrame = True
            .top += 14
            If is訪問看護 Then
                Abstract提供サービス計画書_印刷_訪問看護.s_Setヘッダー_主治医Cell(pdList, pdCell主治医名前, 主治医_医師名)
            Else
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, strs(1), 0)
            End If

        End With

        ' This overlay copies the doctor-name value cell, not the hospital cell. The second
        ' hospital-name line (at most 24 half-width characters, font 6, half height) therefore
        ' prints in the upper half of that box.
        pdCell医療機関名2 = pdCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdCell医療機関名2
            .NoFrame = True
            .FontSet(6, "ＭＳ ゴシック", False)
            .height /= 2
            .Text1 = fc.s文字関係.Mid_半角文字数指定(主治医_病院名2, 24, False)
        End With

        '4行目右
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = "電話番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 160
            .BackColor = color緑
        End With

        ' The physician row totals 150+210+590+160+280+160+270 = 1820.
        pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCell
            .FontName = "ＭＳ ゴシック"
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医_TEL, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 270
            .BackColor = System.Drawing.Color.White
        End With
        '5行目
        With pdCellかかりつけ医療機関
            .FontName = "ＭＳ ゴシック"
            .Text1 = "居宅介護支援事業所名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 450
            .height = 150
            .BackColor = color緑

        End With

        If is利用者状況記録 Then
            pdCell計画作成担当者 = pdCellかかりつけ医療機関.CellCopy(pdCellかかりつけ医療機関, pdList, en.印刷セル_コピー方向.下, 1)
        End If

        ' RefTop is the bottom of row 5 (its top plus 150). It is overwritten below when the
        ' status-record boxes are added.
        RefTop = pdCellかかりつけ医療機関.top + pdCellかかりつけ医療機関.height
        pdCellかかりつけ医療機関 = pdCellかかりつけ医療機関.CellCopy(pdCellかかりつけ医療機関, pdList, en.印刷セル_コピー方向.右, 1)
        With pdCellかかりつけ医療機関

            .BackColor = System.Drawing.Color.White

            ' The value cell fills the rest of the page. Example: printWidth 1820 gives 1820-450 =
            ' 1370.
            .width = printWidth - .width

        End With
        pdCellかかりつけ医療機関 = pdCellかかりつけ医療機関.CellCopy(pdCellかかりつけ医療機関, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdCellかかりつけ医療機関

            .height = 50
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Looks up the office name with code 43 first and falls back to 46 when that returns
            ' empty. The lookup runs twice when the first succeeds.
            If Get事業所名称_サービス種別(支援事業所_番号, 43) <> "" Then

                .Text1 = Get事業所名称_サービス種別(支援事業所_番号, 43)
            Else
                .Text1 = Get事業所名称_サービス種別(支援事業所_番号, 46)
            End If
            Dim pdCell調整用 As c印刷_Cell
            Dim str事業所名等1 As Integer = 0
            str事業所名等1 = .Fontsize

            strs = MakeSentence(.Text1, 37, vbCrLf, False)
            ReDim Preserve strs(2)

            ' If the name wraps past width 37, the base cell is blanked. An overlay then prints
            ' both lines joined, 3 points smaller. Example: Fontsize 10 gives 7.
            If "" <> strs(2) Then
                .Text1 = ""
                pdCell調整用 = pdCellかかりつけ医療機関.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pdCell調整用
                    .FontSet(str事業所名等1 - 3, "ＭＳ ゴシック", False)
                    .Text1 = strs(1) & strs(2)
                End With
            End If

            ' The nursing helper receives the current Text1, which is already empty when the
            ' smaller overlay was made. Text1 is then cleared so the text is not printed twice.
            If is訪問看護 Then
                Dim str事業所名等 As String = .Text1
                c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, pdCellかかりつけ医療機関, str事業所名等, 0, 0, 0, 0, 0)
                .Text1 = ""
            End If

        End With

        ' Office name, care manager and TEL each take 50, stacking exactly into the 150-high row.
        pdCellかかりつけ医療機関 = pdCellかかりつけ医療機関.CellCopy(pdCellかかりつけ医療機関, pdList, en.印刷セル_コピー方向.下, 1)
        With pdCellかかりつけ医療機関

            .height = 50
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 支援事業所_ケアマネ, 0)
            If is訪問看護 Then
                .Text1 = "担当ケアマネジャー：" & append敬称_様など(.Text1, "様", True)
            Else
                .Text1 = "担当ケアマネジャー：" & .Text1
            End If

        End With

        pdCellかかりつけ医療機関 = pdCellかかりつけ医療機関.CellCopy(pdCellかかりつけ医療機関, pdList, en.印刷セル_コピー方向.下, 1)
        With pdCellかかりつけ医療機関
            .height = 50
            .Text1 = "TEL：" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 支援事業所_TEL, 0)
        End With

        ' For the status record, two half-page boxes 700 high are added below row 5. The left box
        ' holds the family diagram and the right box the housing layout.
        If is利用者状況記録 Then
            With pdCell計画作成担当者
                .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = printWidth / 2
                .height = 700
                .BackColor = System.Drawing.Color.White
            End With

            ' RefTop moves to the bottom of the 700-high box so the body starts below the diagram
            ' area.
            RefTop = pdCell計画作成担当者.top + pdCell計画作成担当者.height
            pdCell = pdCell計画作成担当者.CellCopy(pdCell計画作成担当者, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .Text1 = "【家族構成図（介護者の状況等）】"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .width = 500
                .height = 50
                .top += 5
                .left += 5
            End With

            pdCell = pdCell.CellCopy(pdCell, pdList, en.印刷セル_コピー方向.下, 1)
            ' Draws 家族図 starting directly under the heading cell.
            PrintCell家族図(pdList, 家族図, pdCell.top, 50, 8, 36)

            pdCell計画作成担当者 = pdCell計画作成担当者.CellCopy(pdCell計画作成担当者, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCell計画作成担当者
                .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = printWidth / 2
                .BackColor = System.Drawing.Color.White

            End With

            pdCell = pdCell計画作成担当者.CellCopy(pdCell計画作成担当者, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdCell
                .FontName = "ＭＳ ゴシック"
                .Text1 = "【住居の状況（間取り等）】"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .width = 500
                .height = 50
                .top += 5
                .left += 5
            End With

        End If
    End Sub

End Class

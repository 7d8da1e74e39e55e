''' <summary>
''' Holds one client's social-living-ability assessment as public strings and prints it as a list of
''' positioned cells. Each support item, H1 to H4 and K1 to K10, keeps four strings that Printガイドライン
''' lays out as rows of two tables. The social-contact fields become checkbox rows, and N5_7 to N5_9
''' are printed alongside six items read from the certification survey. A new record comes from
''' Createデータインスタンス and then takes its client key, name and registration sequence from the parent
''' base record through SetParamaterTo関連データAt新規作成時. Printガイドライン makes almost every cell by copying
''' an earlier one and shifting it, so each block's position depends on the cell it was copied from
''' and on the y and k values read after the helper calls.
''' </summary>
Public Class cデータ_ガイドラインN0604_社会生活力
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有
    ''' <summary>
    ''' For each support item the strings _家族, _サービス, _希望 and _要援助 become, in that order, the four
    ''' columns after the item's label in its table row.
    ''' </summary>
    Public H1_金銭管理_家族 As String
    Public H1_金銭管理_サービス As String
    Public H1_金銭管理_希望 As String
    Public H1_金銭管理_要援助 As String
    Public H2_買い物_家族 As String
    Public H2_買い物_サービス As String
    Public H2_買い物_希望 As String
    Public H2_買い物_要援助 As String
    Public H3_調理_家族 As String
    Public H3_調理_サービス As String
    Public H3_調理_希望 As String
    Public H3_調理_要援助 As String
    Public H4_準備後始末_家族 As String
    Public H4_準備後始末_サービス As String
    Public H4_準備後始末_希望 As String
    Public H4_準備後始末_要援助 As String
    Public K1_相談助言_家族 As String
    Public K1_相談助言_サービス As String
    Public K1_相談助言_希望 As String
    Public K1_相談助言_要援助 As String
    Public K2_書類代行_家族 As String
    Public K2_書類代行_サービス As String
    Public K2_書類代行_希望 As String
    Public K2_書類代行_要援助 As String
    Public K3_余暇活動_家族 As String
    Public K3_余暇活動_サービス As String
    Public K3_余暇活動_希望 As String
    Public K3_余暇活動_要援助 As String
    Public K4_移送外出_家族 As String
    Public K4_移送外出_サービス As String
    Public K4_移送外出_希望 As String
    Public K4_移送外出_要援助 As String
    Public K5_代読代筆_家族 As String
    Public K5_代読代筆_サービス As String
    Public K5_代読代筆_希望 As String
    Public K5_代読代筆_要援助 As String
    Public K6_話し相手_家族 As String
    Public K6_話し相手_サービス As String
    Public K6_話し相手_希望 As String
    Public K6_話し相手_要援助 As String
    Public K7_安否確認_家族 As String
    Public K7_安否確認_サービス As String
    Public K7_安否確認_希望 As String
    Public K7_安否確認_要援助 As String
    Public K8_緊急連絡_家族 As String
    Public K8_緊急連絡_サービス As String
    Public K8_緊急連絡_希望 As String
    Public K8_緊急連絡_要援助 As String
    Public K9_家族連絡_家族 As String
    Public K9_家族連絡_サービス As String
    Public K9_家族連絡_希望 As String
    Public K9_家族連絡_要援助 As String
    Public K10_社会活動_家族 As String
    Public K10_社会活動_サービス As String
    Public K10_社会活動_希望 As String
    Public K10_社会活動_要援助 As String

    ''' <summary>
    ''' Read as checkbox state: only the exact text あり ticks the あり box and only なし ticks the なし
    ''' box, so any other value, including Nothing or an empty string, prints both boxes empty.
    ''' </summary>
    Public 家族等近親者との交流 As String
    Public 地域近隣との交流 As String
    Public 友人知人との交流 As String

    ''' <summary>
    ''' Free text printed inside the brackets between the あり and なし boxes of the matching contact
    ''' row.
    ''' </summary>
    Public 家族等近親者との交流_内容 As String
    Public 地域近隣との交流_内容 As String
    Public 友人知人との交流_内容 As String

    ''' <summary>
    ''' Split by MakeSentence with width 20, and only the pieces at indexes 1 to 3 are printed.
    ''' </summary>
    Public 緊急連絡見守りの方法 As String

    Public 特記_社会生活力 As String

    ''' <summary>
    ''' Items 5-1 to 5-6 come from the certification survey passed to Printガイドライン, but 5-7 to 5-9
    ''' are printed from these fields of this record.
    ''' </summary>
    Public N5_7_電話 As String
    Public N5_8_日中の活動 As String
    Public N5_9_生活不活発化 As String

    ''' <summary>
    ''' 新規登録時の初期値設定処理
    ''' </summary>
    ''' <param name="ParentData">親データ（他のデータへの参照を保持するデータ、基本的にcデータ_ガイドライン00_基準）</param>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' CType throws if ParentData is not a cデータ_ガイドライン00_基準, and a Nothing parent fails on the
        ' first member access, so the parent must be that base record.
        With CType(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With
    End Sub
    ''' <summary>
    ''' Returns the runtime type, so a subclass reports itself rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    '取り込みデータ全般をまとめ、データインスタンスを作成
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        ' The new record goes through the parameterless constructor, so it is bound to the same
        ' table name with every field left Nothing.
        Return New cデータ_ガイドラインN0604_社会生活力()
    End Function

    Public Sub New()
        ' Passes Nothing as the item list and fixes the table name given to the base class for
        ' every instance made this way.
        Me.New(Nothing, "T_アセスメント_ガイドライン0604_社会生活力")

    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    '社会生活力
    Public Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As System.Drawing.Color, _
                                  ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        ' pdList is ByRef and replaced here, so any list the caller passes in is discarded and the
        ' caller receives the new one.
        pdList = New List(Of c印刷_Cell)
        Dim cellInfo(,) As String

        Dim Array要介護認定項目欄() As cPrint要介護認定項目欄

        Dim pd As New c印刷_Cell
        Dim pd1, pd2, pd3 As c印刷_Cell
        Dim sentence(0) As String
        Dim i, y, k, idx As Integer
        pd = New c印刷_Cell
        pdList.Add(pd)
        'タイトル
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "●６-⑤社会生活（への適応）力"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .top = 50
            .height = 50
            .width = 780

        End With
        ' pd1 and pd3 both point at the title cell for now; pd1 anchors the label copied to its
        ' right, and pd3 is then reassigned to that label.
        pd3 = pd
        pd1 = pd
        '要介護認定項目欄の印刷
        Array要介護認定項目欄 = New cPrint要介護認定項目欄() { _
            New cPrint要介護認定項目欄("5-1", "薬の内服", argデータ_認定調査.K5_1_薬の内服, 3), _
            New cPrint要介護認定項目欄("5-2", "金銭の管理", argデータ_認定調査.K5_2_金銭の管理, 3), _
            New cPrint要介護認定項目欄("5-3", "日常の意思決定", argデータ_認定調査.K5_3_日常の意思決定, 4), _
            New cPrint要介護認定項目欄("5-4", "集団への不適応", argデータ_認定調査.K5_4_集団への不適応, 3), _
            New cPrint要介護認定項目欄("5-5", "買い物", argデータ_認定調査.K5_5_買い物, 4), _
            New cPrint要介護認定項目欄("5-6", "簡単な調理", argデータ_認定調査.K5_6_簡単な調理, 4), _
            New cPrint要介護認定項目欄("5-7", "電話の利用", Me.N5_7_電話, 3), _
            New cPrint要介護認定項目欄("5-8", "日中の活動（生活）状況等", Me.N5_8_日中の活動, 3), _
            New cPrint要介護認定項目欄("5-9", "家族・居住環境、社会参加の状況" & vbCr & "などの変化", Me.N5_9_生活不活発化, 2)}
        ' argデータ_認定調査 was dereferenced while building the array, so it must not be Nothing; y is
        ' read after this call as the lower edge of this block, since the social-contact box
        ' starts at y + 30.
        mガイドライン_印刷.Printガイドライン要介護認定項目欄(pdList, pd, Array要介護認定項目欄, 90, 480, 140, 3, y)

        ' Places the 6-⑥ cross-reference label right of the title, 80 lower and 40 further in.
        pd = pd1.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .top += 80
            .left += 40
            .Fontsize = 7
            .Text1 = "6-⑥医療・健康関係へ"
        End With
        pd3 = pd
        ' The cells that follow are line strokes (AttrLine) with zero height for horizontal or
        ' zero width for vertical ones, each copied from the previous stroke, so moving one moves
        ' every later stroke in the chain; this first one is 100 wide and ends where the label
        ' begins, 25 below its top.
        pd2 = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd2
            .AttrLine = True
            .left -= 100
            .top = .top + 25
            .width = 100
            .height = 0
        End With
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd2
            .top = .top + 80
        End With
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd2
            .top = .top + 30
            .left += 50
        End With
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd2
            ' A 290-tall vertical stroke; shifting the following 25-wide strokes left by their own
            ' width makes them end on a vertical line.
            .height = 290
            .width = 0
        End With
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd2
            .height = 0
            .width = 25
            .left -= .width
        End With
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd2
            .top -= 45
            .height = 90
            .width = 0

        End With
        ' pd1 takes this branch without advancing pd2, so the next copy still starts from the
        ' 90-tall stroke.
        pd1 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd1
            .height = 0
            .width = 25
            .left -= .width
        End With
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd2
            .height = 0
            .width = 25
            .left -= .width
        End With
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd2
            .top += 180
            .height = 0
            .width = 25
        End With
        ' pd1 keeps this stroke so that, after the short bracket to its right, a 75-wide stroke
        ' can start from it 20 lower.
        pd1 = pd2
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd2
            .height = 90
            .width = 0
        End With
        pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd2
            .height = 0
            .width = 25
            .left -= .width
        End With
        pd2 = pd1.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd2
            .top += 20
            .height = 0
            .width = 75
        End With
        ' Copies the label cell, not a stroke, 30 lower as the anchor for the first table.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .top += 30

        End With
        '5-2、5-5～5-6
        Printガイドライン要援助目欄(pdList, pd, 120, New String() {"6-⑤5-2、", "5-5～5-6関係"}, New String(,) _
                {{"金銭管理", Me.H1_金銭管理_家族, Me.H1_金銭管理_サービス, Me.H1_金銭管理_希望, Me.H1_金銭管理_要援助}, {"買い物", Me.H2_買い物_家族, Me.H2_買い物_サービス, Me.H2_買い物_希望, Me.H2_買い物_要援助}, 
                 {"調理", Me.H3_調理_家族, Me.H3_調理_サービス, Me.H3_調理_希望, Me.H3_調理_要援助}, {"準備・後始末", Me.H4_準備後始末_家族, Me.H4_準備後始末_サービス, Me.H4_準備後始末_希望, Me.H4_準備後始末_要援助}}, k)

        '5-7
        pd3 = pd3.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        ' k is read after the first table call as its lower edge, so the second table starts where
        ' the first ends; copying pd3 first leaves the label cell itself unmoved.
        pd3.top = k

        Printガイドライン要援助目欄(pdList, pd3, 120, New String() {"6-⑤5-7～", "5-8関係"}, New String(,) _
            {{"定期的な" & vbCr & "相談・助言", Me.K1_相談助言_家族, Me.K1_相談助言_サービス, Me.K1_相談助言_希望, Me.K1_相談助言_要援助}, _
             {"各種書類" & vbCr & "作成代行", Me.K2_書類代行_家族, Me.K2_書類代行_サービス, Me.K2_書類代行_希望, Me.K2_書類代行_要援助}, _
             {"余暇活動支援", Me.K3_余暇活動_家族, Me.K3_余暇活動_サービス, Me.K3_余暇活動_希望, Me.K3_余暇活動_要援助}, _
             {"移送・外出" & vbCr & "介助", Me.K4_移送外出_家族, Me.K4_移送外出_サービス, Me.K4_移送外出_希望, Me.K4_移送外出_要援助}, _
             {"代読・代筆", Me.K5_代読代筆_家族, Me.K5_代読代筆_サービス, Me.K5_代読代筆_希望, Me.K5_代読代筆_要援助}, _
             {"話し相手", Me.K6_話し相手_家族, Me.K6_話し相手_サービス, Me.K6_話し相手_希望, Me.K6_話し相手_要援助}, _
             {"安否確認", Me.K7_安否確認_家族, Me.K7_安否確認_サービス, Me.K7_安否確認_希望, Me.K7_安否確認_要援助}, _
             {"緊急連絡手段" & vbCr & "の確保", Me.K8_緊急連絡_家族, Me.K8_緊急連絡_サービス, Me.K8_緊急連絡_希望, Me.K8_緊急連絡_要援助}, _
             {"家族連絡の" & vbCr & "確保", Me.K9_家族連絡_家族, Me.K9_家族連絡_サービス, Me.K9_家族連絡_希望, Me.K9_家族連絡_要援助}, _
             {"社会活動の" & vbCr & "支援", Me.K10_社会活動_家族, Me.K10_社会活動_サービス, Me.K10_社会活動_希望, Me.K10_社会活動_要援助}}, k)

        '枠組み外内容
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' A framed 720 by 360 box 30 below y, after which y moves to its bottom: with y = 1000 the
        ' box covers 1030 to 1390 and the emergency block starts at 1420.
        With pd
            .NoFrame = False
            .top = y + 30
            .left = 0
            .width = 720
            .height = 360
            y = .top + .height
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .Fontsize = 8
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "<社会交流の状況（6-⑤5-8,5-9関係）>"
            .height = 50
        End With
        cellInfo = New String(,) { _
                                 {"ア．家族等近親者との交流", Me.家族等近親者との交流, Me.家族等近親者との交流_内容}, _
                                 {"イ．地域近隣との交流", Me.地域近隣との交流, Me.地域近隣との交流_内容}, _
                                 {"ウ．友人知人との交流", Me.友人知人との交流, Me.友人知人との交流_内容}}
        ' Each row is a label line with its checkbox line copied below it.
        For i = 0 To 2
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = cellInfo(i, 0)
                .width = 300
                ' The next label is copied down from this row's label, not its checkbox line, so
                ' rows after the first are pushed down one more height to clear that line.
                If i > 0 Then .top += .height
            End With
            pd1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd1
                .left += 40
                If cellInfo(i, 1) = "あり" Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                .Text1 += "あり"
                .width = 100
            End With
            pd1 = pd1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd1
                ' An empty bracket 400 wide; the content is drawn in a separate cell over it, 50
                ' in from its left.
                .Text1 = "（" & Space(24) & "）"
                .width = 400
            End With
            pd2 = pd1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With pd2
                .left += 50
                .Text1 = cellInfo(i, 2)
            End With
            ' Copied right from the bracket cell, not the content cell, so the なし box sits after
            ' the full 400 width.
            pd1 = pd1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd1
                If cellInfo(i, 1) = "なし" Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                .Text1 += "なし"
                .width = 100
            End With
        Next
        ' A fresh cell rather than a copy, so the font is set again and left is not set here.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .top = y + 30
            .height = 120
            .width = 200
            .Text1 = "緊急連絡・"
            .Text2 = "見守りの方法"
        End With
        pd2 = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd2
            ' 720 - 200 = 520, so label and value together match the 720 width of the
            ' social-contact box.
            .width = 720 - pd.width
        End With
        sentence = MakeSentence(緊急連絡見守りの方法, 20, vbCrLf, False)
        ' Makes indexes up to 3 exist when fewer pieces come back and drops any past index 3.
        ReDim Preserve sentence(3)
        For i = 1 To 3
            ' The first line overlays the 120-tall value cell at its top and the next two are
            ' copied below it, so three 40-high lines fill 3 × 40 = 120.
            If i = 1 Then
                pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            Else
                pd2 = pd2.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If

            With pd2
                .NoFrame = True
                .Fontsize = 7
                .Text1 = sentence(i)
                .height = 40
            End With
       
        Next
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            ' The note block is placed 50 below k, the lower edge read after the second table, not
            ' below y.
            .top = k + 50
        End With
        Printガイドライン特記(pdList, pd, Me.特記_社会生活力, 15, 50, 600, 1700, idx)
        ' Each call appends its list to PrintDataListOfList, so calling Printガイドライン twice adds two
        ' entries.
        PrintDataListOfList.Add(pdList)
    End Sub

End Class

''' <summary>
''' Holds the answers for assessment guideline section 6-① (basic movement, bathing and
''' communication) as public fields, and lays them out as a list of positioned print cells.
''' Createデータインスタンス and SetParamaterTo関連データAt新規作成時 let the new/copy workflow create a blank instance
''' and tie it to a parent guideline-base record by user key, name and registration sequence.
''' Printガイドライン starts a fresh cell list and builds each block from the previous cell with CellCopy,
''' reading certification-survey values from its argument. It passes tmpPdTop to each helper and
''' reads it again to place the next block, so the blocks must be built in this order. The finished
''' list is appended to m印刷処理.PrintDataListOfList.
''' </summary>
Public Class cデータ_ガイドラインN0601_基本動作
    Inherits Abstractデータ_アセスメント_ガイドライン

    Implements Iデータ_計画書系_新規_複写_関連データ有

    '-------------------------------------------------------
    ' ６-① 基本（身体機能・起居）動作
    '-------------------------------------------------------
    Public P1_体位変換_家族 As String
    ''' <summary>
    ''' Each body-movement activity has four strings, for family, service, wish and needs-help. They
    ''' become one grid row and are passed in that column order.
    ''' </summary>
    Public P1_体位変換_サービス As String
    Public P1_体位変換_希望 As String
    Public P1_体位変換_要援助 As String

    Public P2_起居介助_家族 As String
    Public P2_起居介助_サービス As String
    Public P2_起居介助_希望 As String
    Public P2_起居介助_要援助 As String

    ''' <summary>
    ''' Printing compares this only to the exact texts "あり" and "なし". Any other value, including
    ''' Nothing, leaves both boxes unchecked.
    ''' </summary>
    Public リハビリの必要性 As String


    '-------------------------------------------------------
    ' ６-② 入浴
    '-------------------------------------------------------
    Public P1_準備後始末_家族 As String
    ''' <summary>
    ''' These are six bathing activities, P1 to P6, each with the same four columns. They are
    ''' declared column by column but printed row by row in the bathing grid.
    ''' </summary>
    Public P2_移動移乗_家族 As String
    Public P3_洗身介助_家族 As String
    Public P4_洗髪_家族 As String
    Public P5_清拭部分浴_家族 As String
    Public P6_褥瘡_家族 As String

    Public P1_準備後始末_サービス As String
    Public P2_移動移乗_サービス As String
    Public P3_洗身介助_サービス As String
    Public P4_洗髪_サービス As String
    Public P5_清拭部分浴_サービス As String
    Public P6_褥瘡_サービス As String

    Public P1_準備後始末_希望 As String
    Public P2_移動移乗_希望 As String
    Public P3_洗身介助_希望 As String
    Public P4_洗髪_希望 As String
    Public P5_清拭部分浴_希望 As String
    Public P6_褥瘡_希望 As String

    Public P1_準備後始末_要援助 As String
    Public P2_移動移乗_要援助 As String
    Public P3_洗身介助_要援助 As String
    Public P4_洗髪_要援助 As String
    Public P5_清拭部分浴_要援助 As String
    Public P6_褥瘡_要援助 As String


    ''' <summary>
    ''' These remarks are printed as free-text blocks through Printガイドライン特記.
    ''' </summary>
    Public 特記_体位変換 As String
    Public 特記_入浴 As String
    Public 特記_コミュニケーション As String
    ''' <summary>
    ''' The current-state fields match only "見守りのみ" or "介助あり", while the plan fields match only
    ''' "見守り必要" or "介助必要". Any other text marks neither cell of the matrix.
    ''' </summary>
    Public 移乗移動介助_現状 As String
    Public 移乗移動介助_計画 As String
    Public 洗身介助_現状 As String
    Public 洗身介助_計画 As String

    ''' <summary>
    ''' These booleans print as ■ when true and □ when false.
    ''' </summary>
    Public 視聴覚_眼鏡 As Boolean
    Public 視聴覚_コンタクト使用 As Boolean
    Public 視聴覚_補聴器使用 As Boolean
    ''' <summary>
    ''' 電話, 言語障害 and 支援機器の使用 are matched exactly against "あり"/"なし". The two 内容 texts are printed in
    ''' the parentheses beside "あり", whichever option is chosen.
    ''' </summary>
    Public 電話 As String
    Public 言語障害 As String
    Public 言語障害_内容 As String
    Public 支援機器の使用 As String
    Public 支援機器_内容 As String

    ''' <summary>
    ''' These joint flags are printed as the 1-based positions of the true flags, joined together.
    ''' For example, 肩関節 and 膝関節 true gives "25".
    ''' </summary>
    Public 関節の動き1_ない As Boolean
    Public 関節の動き2_肩関節 As Boolean
    Public 関節の動き3_肘関節 As Boolean
    Public 関節の動き4_股関節 As Boolean
    Public 関節の動き5_膝関節 As Boolean
    Public 関節の動き6_足関節 As Boolean
    Public 関節の動き7_その他 As Boolean


    ''' <summary>
    ''' Returns a blank instance of this class, so the new/copy workflow can create related data
    ''' without knowing the concrete type.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_ガイドラインN0601_基本動作
    End Function

    '-------------------------------------------------------
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時


        ' The parent must be a cデータ_ガイドライン00_基準, or the conversion fails at run time. A Nothing
        ' parent fails on the next line.
        Dim data親 As cデータ_ガイドライン00_基準 = ParentData

        ' Copying these three keys links this section to the same user and registration as the
        ' parent record.
        Me.FK_利用者 = data親.FK_利用者
        Me.氏名 = data親.氏名
        Me.登録seq番号 = data親.登録seq番号

        data親 = Nothing

    End Sub

    ''' <summary>
    ''' Me.GetType reports the runtime type, so a subclass would report itself rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function


    '-------------------------------------------------------
    Public Sub New()
        ' Binds the instance to its fixed table name and passes no item list.
        Me.New(Nothing, "T_アセスメント_ガイドライン0601_基本動作")

    End Sub
    '-------------------------------------------------------
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

    End Sub

    ''' <summary>
    ''' The argument list is replaced, not appended to. argデータ_認定調査 must not be Nothing, because the
    ''' With block reads it directly.
    ''' </summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, argデータ_認定調査 As cデータ_利用者情報_認定調査票)

        ' Any list the caller passed in is dropped. This new list is the one filled below and
        ' added to the shared print queue at the end.
        pdList = New List(Of c印刷_Cell)

        ' pd is the moving cursor cell. pdBase keeps an anchor, pdM1 and pdM2 build side elements
        ' such as connector lines, and tmpPdTop records a lower edge between blocks.
        Dim pd As New c印刷_Cell
        Dim pdBase As c印刷_Cell
        Dim pdM1 As c印刷_Cell
        Dim pdM2 As c印刷_Cell
        Dim tmpPdTop As Int32

#Region "あたま"

        ' This is a black 150×50 header block at the origin.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = False
            .BackColor = System.Drawing.Color.Black
            .left = 0
            .top = 0
            .height = 50
            .width = 150
        End With

        ' The white "6" starts at left 100, so it overlaps the right part of the black block.
        ' Without the black background the white text would not show.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .Text1 = "6"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .FontColor = Color.White
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 100
            .top = 0
            .height = 50
            .width = 150
        End With

        'ガイドライン項目
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "本人の基本動作等の状況と援助内容の詳細"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 150
            .top = 48
            .height = 0
        End With

        ' The subsection title spans width 800 at top 250, below the header.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "●６-①基本（身体機能・起居）動作"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .top = 250
            .height = 50
            .width = 800
        End With

#End Region

#Region "認定調査結果　左上"

        Dim c1ラベル() As String = {
            "1-1 　麻痺等（複数可）",
            "1-2 　拘縮（複数可）",
            "1-3   寝返り",
            "1-4 　起き上がり",
            "1-5 　座位保持",
            "1-6 　両足での立位保持",
            "1-7 　歩行",
            "1-8 　立ち上がり",
            "1-9 　片足での立位保持",
            "1-10  洗身",
            "1-11  つめ切り",
            "1-12  視力",
            "1-13  聴力",
            "1-14  関節の動き（複数可)"
        }

        ' Unlike the paralysis and contracture flags, the joint flags come from this record and
        ' not from the survey argument.
        Dim c値2() As Boolean = {
            関節の動き1_ない,
            関節の動き2_肩関節,
            関節の動き3_肘関節,
            関節の動き4_股関節,
            関節の動き5_膝関節,
            関節の動き6_足関節,
            関節の動き7_その他
        }

        ' These collect the digit strings for the three multi-select items. They start empty, so
        ' an item with no true flag prints an empty value.
        Dim p1, p2, p3 As String
        p1 = ""
        p2 = ""
        p3 = ""

        ' Indexes 0 to 13 give 14 entries, one for each survey item from 1-1 to 1-14.
        Dim i要介護認定項目欄(13) As mガイドライン_印刷.cPrint要介護認定項目欄

        With argデータ_認定調査
            Dim c値() As Boolean = {
                .K1_1_麻痺_1_ない,
                .K1_1_麻痺_2_左上肢,
                .K1_1_麻痺_3_右上肢,
                .K1_1_麻痺_4_左下肢,
                .K1_1_麻痺_5_右下肢,
                .K1_1_麻痺_6_その他
            }

            Dim c値拘縮() As Boolean = {
                .K1_2_拘縮_1_ない,
                .K1_2_拘縮_2_肩関節,
                .K1_2_拘縮_3_股関節,
                .K1_2_拘縮_4_膝関節,
                .K1_2_拘縮_5_その他
            }

            ' Each true flag appends its 1-based index. For example, 左上肢 (index 1) and 右下肢 (index
            ' 4) give "25". No separator is added, which stays readable only because every list
            ' here has fewer than ten flags.
            For ii As Integer = 0 To c値.Length - 1
                If c値(ii) = True Then
                    p1 = p1 & CStr(ii + 1)
                End If

            Next

            For ii As Integer = 0 To c値拘縮.Length - 1
                If c値拘縮(ii) = True Then
                    p2 = p2 & CStr(ii + 1)
                End If
            Next

            For ii As Integer = 0 To c値2.Length - 1
                If c値2(ii) = True Then
                    p3 = p3 & CStr(ii + 1)
                End If
            Next

            ' For the three multi-select items, the last argument equals the number of flags
            ' collected: 6, 5 and 7.
            i要介護認定項目欄(0) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-1", "麻痺等（複数可）", p1, 6)
            i要介護認定項目欄(1) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-2", "拘縮（複数可）", p2, 5)
            i要介護認定項目欄(2) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-3", "寝返り", .K1_3_寝返り, 3)
            i要介護認定項目欄(3) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-4", "起き上がり", .K1_4_起きあがり, 3)
            i要介護認定項目欄(4) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-5", "座位保持", .K1_5_座位保持, 4)
            i要介護認定項目欄(5) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-6", "両足での立位保持", .K1_6_両足での立位, 3)
            i要介護認定項目欄(6) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-7", "歩行", .K1_7_歩行, 3)
            i要介護認定項目欄(7) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-8", "立ち上がり", .K1_8_立ち上がり, 3)
            i要介護認定項目欄(8) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-9", "片足での立位保持", .K1_9_片足での立位, 3)
            i要介護認定項目欄(9) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-10", "洗身", .K1_10_洗身, 4)
            i要介護認定項目欄(10) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-11", "つめ切り", .K1_11_つめ切り, 3)
            i要介護認定項目欄(11) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-12", "視力", .K1_12_視力, 5)
            i要介護認定項目欄(12) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-13", "聴力", .K1_13_聴力, 5)
            i要介護認定項目欄(13) = New mガイドライン_印刷.cPrint要介護認定項目欄("1-14", "関節の動き（複数可)", p3, 7)
        End With

        mガイドライン_印刷.Printガイドライン要介護認定項目欄(pdList, pd, i要介護認定項目欄, 90, 380, 230, 1, 0)

#End Region

        '横タイトル
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' The "体位変換・起居" row title is placed to the right of the survey column.
        pd.Text1 = "体位変換・起居"
        ' These three zero-width or zero-height cells draw a bracket connector. With title left L
        ' and top T, the first line spans L-90..L at T+45 and the second spans L-90..L-45 at
        ' T+135. A vertical line at L-45 then joins T+45 to T+135.
        pdM1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdM1
            .AttrLine = True
            .left -= 90
            .top += 45
            .width = 90
            .height = 0
        End With
        pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM1
            .top += 90
            .width = 45
        End With
        pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM1
            .top -= 90
            .left += 45
            .height = 90
            .width = 0
        End With

        ' Both references keep the title cell before the grid helper moves pd. pdBase anchors the
        ' remarks block further down, and pdM1 anchors the rehabilitation box.
        pdBase = pd
        pdM1 = pd

        ' This is the bottom edge of the title cell. The leader lines below use it to size their
        ' vertical segments.
        tmpPdTop = pd.height + pd.top

        'コメント　援助
        mガイドライン_印刷.Printガイドライン要援助目欄(pdList, pd, 120,
            New String() {
                            "6-①1-1,",
                            "1-2関係"
                         },
            New String(,) {
                {"体位変換介助", P1_体位変換_家族, P1_体位変換_サービス, P1_体位変換_希望, P1_体位変換_要援助},
                 {"起居介助", P2_起居介助_家族, P2_起居介助_サービス, P2_起居介助_希望, P2_起居介助_要援助}
                }, 0)

        ' The 7-point notes explain the marks used in each grid column. Each note is paired with a
        ' leader line that runs down toward the grid.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .NoFrame = True
            .top -= 100
            .left -= 40
            .Fontsize = 7
            .Text1 = "現在、家族が実施して"
            .Text2 = "いる場合は○"
            .Text3 = "時々実施の場合は△"
            .width = 270
        End With

        pdM2 = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdM2
            .NoFrame = True
            .AttrLine = True
            .height = 0
            .top += 30
            .width = 80
        End With
        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdM2
            ' Height is tmpPdTop minus the line's top, so the line ends at the title's bottom
            ' edge. For example, top 400 and tmpPdTop 520 give a 120-tall line.
            .height = tmpPdTop - pdM2.top
            .width = 0
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            ' The top and left offsets on each note stagger them so the four explanations do not
            ' overlap.
            .top = .top - 50
            .left += 200
            .Text1 = "現在、在宅サービスなどで実施している"
            .Text2 = "場合○"
        End With

        pdM2 = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .NoFrame = True
            .AttrLine = True
            .height = 0
            .top += 30
            .left -= 50
            .width = 40
        End With

        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .height = tmpPdTop - pdM2.top
            .width = 0
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .top += 60
            .left -= 140
            .Text1 = "本人・家族がサービス実施を希望する"
            .Text2 = "場合○"
        End With

        pdM2 = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .NoFrame = True
            .AttrLine = True
            .height = 0
            .top += 30
            .left -= 50
            .width = 40
        End With

        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .height = tmpPdTop - pdM2.top
            .width = 0
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pd
            .top += 60
            .left -= 180
            .Text1 = "要援助と判断される場合に●"
            .Text2 = "計画した場合に○"
            .Text3 = "両方当てはまる場合に◎"
        End With
        pdM2 = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .NoFrame = True
            .AttrLine = True
            .height = 0
            .top += 30
            .left -= 50
            .width = 40
        End With
        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .height = tmpPdTop - pdM2.top
            .width = 0
        End With

        'リハビリ枠
        pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' The rehabilitation box is placed 90 below and 750 right of a copy of the title cell.
        With pdM1
            .NoFrame = False
            .Fontsize = 8
            .Text1 = "リハビリの必要性"
            .width = 250
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = .top + 90
            .left = .left + 750
            .height = 40
        End With
        ' This is the same bracket shape as the row title's connector, scaled down to 70 and 35.
        pdM2 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .AttrLine = True
            .left -= 70
            .top += 20
            .width = 70
            .height = 0
        End With
        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .top += 90
            .width = 35
        End With
        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .top -= 90
            .left += 35
            .height = 90
            .width = 0
        End With

        ' A bold-framed copy 120 tall encloses the 40-tall label and the two choice rows below it.
        pdM2 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .FrameBold = 5
            .height = 120
        End With
        pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdM1
            .left += 20
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' "あり" and "なし" are tested separately, so at most one box is filled.
            If "あり" = リハビリの必要性 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 &= "あり→P9"
        End With
        pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdM1
            If "なし" = リハビリの必要性 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 &= "なし"
        End With

        ' The body-movement remarks are placed 300 below the title anchor.
        pd = pdBase.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top += 300
        End With
        ' tmpPdTop is read right after this call to place the bathing block.
        mガイドライン_印刷.Printガイドライン特記(pdList, pd, Me.特記_体位変換, 10, 32, 400, 1000, tmpPdTop)

#Region "入浴"

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            ' The bathing title is positioned from tmpPdTop, not from pd, so it follows wherever
            ' the previous remarks block left that value.
            .top = tmpPdTop + 55
            .Text1 = "入浴"
        End With

        pdM1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdM1
            .AttrLine = True
            .left -= 90
            .top += 45
            .width = 90
            .height = 0
        End With

        'コメント　入浴
        mガイドライン_印刷.Printガイドライン要援助目欄(pdList, pd, 100,
            New String() {
                            "6-①1-10,",
                            "関係"
                         },
            New String(,) {
                {"準備・後始末", P1_準備後始末_家族, P1_準備後始末_サービス, P1_準備後始末_希望, P1_準備後始末_要援助},
                 {"移乗移動介助", P2_移動移乗_家族, P2_移動移乗_サービス, P2_移動移乗_希望, P2_移動移乗_要援助},
                 {"洗身介助", P3_洗身介助_家族, P3_洗身介助_サービス, P3_洗身介助_希望, P3_洗身介助_要援助},
                 {"洗髪介助", P4_洗髪_家族, P4_洗髪_サービス, P4_洗髪_希望, P4_洗髪_要援助},
                 {"清拭・部分浴", P5_清拭部分浴_家族, P5_清拭部分浴_サービス, P5_清拭部分浴_希望, P5_清拭部分浴_要援助},
                 {"褥瘡・皮膚" & vbCr & "疾患の対応", P6_褥瘡_家族, P6_褥瘡_サービス, P6_褥瘡_希望, P6_褥瘡_要援助}
                }, tmpPdTop)
        '計画現状

        Dim b现状(1, 1) As Boolean
        ' The first index is the row (0 = transfer/move, 1 = washing) and the second is the column
        ' (0 = watch, 1 = assist). b提案 uses the same layout.
        Dim b提案(1, 1) As Boolean

        ' Assigning Nothing to a Boolean stores False, which only restates the array's default
        ' values.
        b现状(0, 0) = Nothing : b现状(0, 1) = Nothing
        b现状(1, 0) = Nothing : b现状(1, 1) = Nothing

        ' For example, "介助あり" sets b现状(0, 1), which is the transfer row's assist cell. An empty or
        ' unmatched value leaves the whole row False.
        If Me.移乗移動介助_現状 = "見守りのみ" Then
            b现状(0, 0) = True
        ElseIf Me.移乗移動介助_現状 = "介助あり" Then
            b现状(0, 1) = True
        End If

        If Me.洗身介助_現状 = "見守りのみ" Then
            b现状(1, 0) = True
        ElseIf Me.洗身介助_現状 = "介助あり" Then
            b现状(1, 1) = True
        End If

        b提案(0, 0) = Nothing : b提案(0, 1) = Nothing
        b提案(1, 0) = Nothing : b提案(1, 1) = Nothing

        ' The plan strings differ from the current-state strings, so a value in one format never
        ' matches the other.
        If Me.移乗移動介助_計画 = "見守り必要" Then
            b提案(0, 0) = True
        ElseIf Me.移乗移動介助_計画 = "介助必要" Then
            b提案(0, 1) = True
        End If

        If Me.洗身介助_計画 = "見守り必要" Then
            b提案(1, 0) = True
        ElseIf Me.洗身介助_計画 = "介助必要" Then
            b提案(1, 1) = True
        End If

        ' The current/plan matrix is anchored 680 to the right of the bathing title.
        pdM1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdM1
            .top += 20
            .left += 680
        End With
        ' The {2, 2} counts match the two column labels per row and the second dimension of both
        ' Boolean arrays. Adding a column would require changing all three together.
        mガイドライン_印刷.Printガイドライン現状_計画(pdList, pdM1, New String() {
               "2)移乗移動介助",
               "3)洗身介助"
                           }, New Int32() {2, 2},
            New String(,) {
                {"見守り", "介助"},
                {"見守り", "介助"}
                }, b现状, b提案, 160, tmpPdTop)


        ' These short segments form a connector below the matrix, built in the same way as the
        ' brackets above.
        pdM2 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdM2
            .AttrLine = True
            .left -= 80
            .top += 130
            .width = 80
            .height = 0
        End With
        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pdM2
            .top += 90
            .width = 40
        End With
        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdM2
            .height = 45
            .width = 0
        End With
        pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pdM2
            .width = 40
            .height = 0
        End With

        ' The bathing remarks are placed 20 below the current tmpPdTop.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top = tmpPdTop + 20
        End With
        mガイドライン_印刷.Printガイドライン特記(pdList, pd, Me.特記_入浴, 10, 32, 400, 1000, tmpPdTop)

#End Region

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top = tmpPdTop + 20
        End With

        ' The start cell is saved before the helper runs, so the communication frame begins at the
        ' same top as its remarks.
        pdM1 = pd

        mガイドライン_印刷.Printガイドライン特記(pdList, pd, Me.特記_コミュニケーション, 10, 32, 400, 1000, tmpPdTop)

        '-------------------------------------------------------
        ' コミュニケーション関連項目
        '-------------------------------------------------------

        pd = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        ' This single 740×385 frame, starting at left 0, encloses items ア to エ.
        With pd
            .width = 740
            .left = 0
            .NoFrame = False
            .height = 385
        End With

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .Fontsize = 7
            .NoFrame = True
            .Text1 = "<コミュニケーションの状況・方法（6-①1-12,1-13関係）>"
            .height = 50
        End With

        ' This is a 60-wide horizontal leader 150 below the section caption.
        pdM2 = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdM2
            .AttrLine = True
            .top += 150
            .width = 60
            .height = 0
        End With
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .height = 40
            .Fontsize = 8
            .Text1 = "ア．視聴覚"
        End With


        ' nm and b are reused by each checkbox group in turn.
        Dim nm() As String
        Dim b() As Boolean

        nm = New String() {
            "眼鏡使用",
            "コンタクト使用",
            "補聴器使用"
        }
        b = New Boolean() {
            視聴覚_眼鏡,
            視聴覚_コンタクト使用,
            視聴覚_補聴器使用
        }

        ' The first option is copied below its label and indented by 40. Each later option is
        ' copied to the right of the previous one, and the widths set per index control the
        ' spacing.
        For i As Int32 = 0 To 2
            If i = 0 Then
                pdM1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            Else
                pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            End If

            With pdM1
                If b(i) = True Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                .Text1 &= nm(i)

                Select Case i
                    Case 0
                        .left += 40
                        .width = 200
                    Case 1
                        .width = 300
                    Case 2
                        .width = 250
                End Select
            End With
        Next

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top += 40
            .Text1 = "イ．電話"
        End With

        nm = New String() {
            "あり",
            "なし"
        }

        For i As Int32 = 0 To 1
            If i = 0 Then
                pdM1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            Else
                pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            End If

            With pdM1
                ' The option text must equal 電話 exactly, so at most one box is ■. An empty or
                ' unmatched value leaves both □.
                If nm(i) = 電話 Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                .Text1 &= nm(i)

                Select Case i
                    Case 0
                        .left += 40
                        .width = 150
                    Case 1
                        .width = 150
                End Select
            End With
        Next

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top += 40
            .Text1 = "ウ．言語障害"
        End With

        nm = New String() {
            "あり",
            "なし"
        }

        For i As Int32 = 0 To 1
            If i = 0 Then
                pdM1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            Else
                pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            End If

            With pdM1
                ' A wide first cell (500) leaves room for the bracketed detail text printed over
                ' it.
                If nm(i) = 言語障害 Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                .Text1 &= nm(i)


                Select Case i
                    Case 0
                        .left += 40
                        .width = 500
                    Case 1
                        .width = 150
                End Select

            End With

            'カッコ
            If i = 0 Then

                ' After the "あり" option, a parenthesis pair padded with 22 spaces is drawn 100 to
                ' the right. The detail text is then overlaid 40 further in.
                pdM2 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pdM2
                    .left += 100
                    .Text1 = "（" & Space(22) & "）"
                End With
                pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pdM2
                    .left += 40
                    .Text1 = Me.言語障害_内容
                End With

            End If

        Next

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .top += 40
            .Text1 = "エ．コミュニケーション支援機器の使用"
        End With

        nm = New String() {
            "あり",
            "なし"
        }


        For i As Int32 = 0 To 1
            If i = 0 Then
                pdM1 = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            Else
                pdM1 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            End If

            With pdM1
                ' This follows the same pattern as the language-disorder row, with the device
                ' detail inside the parentheses.
                If nm(i) = 支援機器の使用 Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                .Text1 &= nm(i)


                Select Case i
                    Case 0
                        .left += 40
                        .width = 500
                    Case 1
                        .width = 150
                End Select

            End With

            'カッコ
            If i = 0 Then
                pdM2 = pdM1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pdM2
                    .left += 100
                    .Text1 = "（" & Space(22) & "）"
                End With
                pdM2 = pdM2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pdM2
                    .left += 40
                    .Text1 = Me.支援機器_内容
                End With
            End If

        Next


        ' The finished list is appended to the shared print collection. Calling this method twice
        ' queues the page twice.
        m印刷処理.PrintDataListOfList.Add(pdList)

    End Sub


    '-------------------------------------------------------
End Class

''' <summary>
''' Builds a FAX contact sheet as one page of positioned print cells and appends it to
''' pageAllDataList, followed by a second page holding the screen bitmap when is画面ハードコピー添付あり is
''' True. The page has three parts. A header carries the title, the print date and the recipient
''' block read from PropIni. A left column (x 10 to 1370) lists facts about the office and the PC,
''' gathered from the database, system helpers and PropDB. A right column (x 1370 to 2750) holds the
''' write-in fields. Each row is built by copying the previous cell to the right, and the next row
''' is copied downward from Pc行頭, the first cell of the row. Cells with FrameBold 6 are the areas
''' the customer fills in.
''' </summary>
Module mFAX連絡票

    Public Sub 印刷_FAX連絡票(ByRef pageAllDataList As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)) _
                                , ByVal is画面ハードコピー添付あり As Boolean)
        Dim clo選択事業所 As cCashJigyosyo = Nothing
        ' Light gray used as the background of the two full-width bands around the header; the
        ' nested CType casts leave each channel at 204.
        Dim col_標準_連絡票 As Color = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Dim print職員 As cデータ_ログイン
        Dim 印刷用紙幅 As Integer = 2750 'データ幅11600 / 印刷幅2760 = 約4倍(4.2倍にできる)
        ' Width of the left column: cells stretched with width = 印刷幅 - .left end at x 1370, and
        ' the right column later starts at that same x.
        Dim 印刷幅 As Integer
        Dim 印刷left As Integer
        Dim 印刷top As Integer

        ' Line counter for the function-name list; it is only used inside that block.
        Dim row1No As Integer

        印刷幅 = 1370

        印刷left = 10
        印刷top = 60

        Dim Pc As c印刷_Cell
        Dim Pc行頭 As c印刷_Cell
        Dim Out印刷データリスト As New System.Collections.Generic.List(Of c印刷_Cell)
        ' Only Major is printed in the title, so builds that differ in the other version parts
        ' produce the same heading.
        Dim vers As System.Version = My.Application.Info.Version

        'タイトル部を作成
        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            .FontName = "ＭＳ ゴシック" : .Fontsize = 16 : .FontBold = True
            .Text1 = "ファーストケア Ver" & vers.Major & "　ＦＡＸ連絡票"
            '製品版マニュアルの一部にした(2011/5/24) 
            If PropIni.IsDebug_連絡票タブ表示 Then
                .Text1 = Replace(.Text1, "連絡票", "お問合せ票")
            End If
            .WithUnderLine = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' Spans the full paper width, so the centred title sits over the middle of the page.
            .left = 印刷left : .top = 印刷top : .height = 0 : .width = 印刷用紙幅
        End With

        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            .BackColor = col_標準_連絡票
            .NoFrame = True
            ' Gray band starting 15 below the title top, 20 high, across the full paper width.
            .left = 印刷left : .top = 印刷top + 15 : .width = 印刷用紙幅 : .height = 20
        End With

        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
            .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(fc.d日付関係.当日(), "印刷日付：", "平成  年  月  日")
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' Zero width with right alignment, anchored 20 inside the paper width, puts the print
            ' date against the right margin on the title line.
            .width = 0 : .left = 印刷用紙幅 - 20 : .top = 印刷top : .height = 0
        End With

        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
            .Text1 = "送付先"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .width = 0 : .left = 印刷left : .top = 印刷top + 100 : .height = 30
        End With

        ' The recipient value cell is copied from the 送付先 label, so it starts from that label's
        ' settings; only size, text and x are changed, with x fixed at 250 (10 + 240).
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Fontsize = 12 : .FontBold = False
            .Text1 = PropIni.FAX連絡票_送付先
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 印刷left + 240
        End With

        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            .Fontsize = 10
            .Text1 = PropIni.FAX連絡票_住所
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' The address starts at x 260 (10 + 250), 10 to the right of the recipient value.
            .top = 印刷top + 190 : .left = 印刷left + 250

        End With

        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            .Fontsize = 10
            .Text1 = "ＴＥＬ (製品版マニュアルに記載)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .top = 印刷top + 230 : .left = 印刷left + 250
            ' The next three cells are copied rightward from this one, so they start from this 90
            ' height unless changed.
            .height = 90
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            ' Left is set absolutely to 780 (10 + 750 + 20) instead of keeping where the copy
            ' landed.
            .Text1 = "ＦＡＸ" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .left = 印刷left + 750 + 20 : .width = 130
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Fontsize = 16 : .FontBold = True : .FontName = "Times New Roman"
            .Text1 = " " & PropIni.FAX連絡票_FAX
            ' NoFrame must be switched back off because the source cell was frameless; FrameBold 6
            ' draws the heavy box around the FAX number.
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .FrameBold = 6 : .NoFrame = False
            .width = 400
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Fontsize = 8 : .FontBold = False : .FontName = "ＭＳ ゴシック"
            .Text1 = " ※FAXを送信後、TELにてご連絡ください。なお、FAXの送付先をお間違えのないようお気をつけください。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The note is frameless again, undoing the frame switched on for the number box.
            .NoFrame = True
        End With

        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            .BackColor = col_標準_連絡票
            .NoFrame = True
            ' Thin gray rule at y 390 (60 + 330) that closes the header before the body starts at
            ' 410.
            .left = 印刷left : .top = 印刷top + 330 : .width = 印刷用紙幅 : .height = 10
        End With
        Dim s登録内部キー As String = ""
        Dim JigyosyoNo As String = ""
        Dim 事業所名 As String = ""
        ' The three strings are read after this call, so the code relies on it to fill them with
        ' the own office's internal key, number and name; category 0 is passed here, while the
        ' later call asks for the care-plan office.
        Call Get自社情報_JigyosyoNo(0, s登録内部キー, JigyosyoNo, 事業所名, False, False, "", "")
        ' Loads the record for that key into clo選択事業所, which the address, TEL and FAX rows read
        ' unless it is replaced further down.
        Call Get_サービス事業所情報_PK_Key(s登録内部キー, clo選択事業所) '選択レコード情報を取得

        印刷top = 410
        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            '連絡の対象となる事業所
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10
            .left = 印刷left : .top = 印刷top : .width = 300 : .height = 75
            .Text1 = "事業所名称"
        End With
        ' Pc行頭 holds the first cell of the current row, and each new row is copied downward from
        ' it so rows stay aligned at x 10; it must be reassigned after every new label.
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = "(" & JigyosyoNo & ") " & 事業所名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            ' Stretches the cell to the column edge: for example, a left of 310 gives a width of
            ' 1370 - 310 = 1060.
            .width = 印刷幅 - .left
        End With
        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "サービス計画事業所名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 370
        End With
        Pc行頭 = Pc
        ' The same strings are reused, so after this call they describe the care-plan office.
        Call Get自社情報_JigyosyoNo(en.事業所区分.居宅_サービス計画作成, s登録内部キー, JigyosyoNo, 事業所名, False, False, "", "")
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            If JigyosyoNo <> "" Then
                ' clo選択事業所 is replaced only here. The address and phone rows below therefore show
                ' the care-plan office when its number is non-empty, and the first office
                ' otherwise.
                clo選択事業所 = Get_サービス事業所情報_PK_Key(s登録内部キー)
                .Text1 = "(" & JigyosyoNo & ") " & clo選択事業所.GetKobetuMeisyo(en.事業所区分.居宅_サービス計画作成)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "住　所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 120
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            ' The postal mark and code are added only when a code exists; the address parts are
            ' then appended with &=.
            If clo選択事業所.住所_郵便番号 <> "" Then
                .Text1 = "〒" & clo選択事業所.住所_郵便番号 & " "
            End If
            .Text1 &= clo選択事業所.住所_都道府県 & clo選択事業所.住所_市区町村 & clo選択事業所.住所_その他 & clo選択事業所.住所_その他2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "ＴＥＬ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = clo選択事業所.TEL
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 550
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = "ＦＡＸ" : .width = 120 : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = clo選択事業所.FAX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "担当者名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 150
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            Dim Syokuin番号 As String
            Syokuin番号 = PropRes.LoginUserId
            ' No lookup is made for an empty login or for the admin account in any letter case, so
            ' the name field then carries no printed name.
            If Syokuin番号 <> "" AndAlso Syokuin番号.ToLower <> "admin" Then
                print職員 = mCashManager.Get職員情報(Syokuin番号)
                .Text1 = "  " & print職員.Sei '氏名は最初は姓のみを使う
            End If
            ' FrameBold 6 marks this as a field for the customer to fill in, as the footnote at
            ' the bottom of the column explains.
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .FrameBold = 6 : .width = 480
        End With

        Dim dataCount As Integer
        Dim Ado As cAdo = fc.AdoObj_Seq
        With Ado
            ' Counts user rows whose 有効フラグ is not null; the WHERE text comes from AdoMakeSqlWhere.
            Ado.GetRs("Select Count(*) as Cnt From [M_利用者_個人]" & mAdo.AdoMakeSqlWhere("", False) & "[有効フラグ] is not null")
            dataCount = 0
            If .EOF = False Then
                ' dataCount stays 0 when the query returns no row.
                dataCount = mAdo.Null2Int(.GetInt("Cnt"))
            End If
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "利用者数：" & dataCount & "名"
            ' Resets the heavy frame inherited from the name field, so the count prints as fixed
            ' data rather than as a write-in area.
            .FrameBold = 1
            .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "Ｏ　Ｓ種別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 190
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = fc.aシステム関係.GetOS_VersionInfo()
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "ＣＰＵ種別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 190
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = fc.aシステム関係.GetCPU種別
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "画面解像度"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 190
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            ' My.Computer.Screen is the primary display, so with several monitors only that
            ' screen's size is shown, e.g. " 1920×1080".
            .Text1 = " " & My.Computer.Screen.Bounds.Width & "×" & My.Computer.Screen.Bounds.Height
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 450
        End With

        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = "搭載メモリ容量"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 450
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = "約 " & fc.aシステム関係.Get物理メモリサイズ_MB単位() & " MB "
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "ドライブ情報"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 230
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            Dim row As Integer = 1
            Dim 文字 As String
            Dim 長さ As Integer = 0
            Dim Drive文字列(3) As String

            ' Probes each drive letter A to Z and appends a short tag: a removable A becomes "
            ' A:FD", other removables " REM", optical drives " CD", network drives " NET" and
            ' fixed disks just the letter; other drive types add nothing.
            For d As Integer = 1 To 26
                文字 = Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", d, 1)
                Select Case fc.aシステム関係.GetDriveType(文字 & ":")
                    Case en.DriveType.Removable
                        If d = 1 Then
                            Drive文字列(row) &= " " & 文字 & ":FD"
                        Else
                            Drive文字列(row) &= " " & 文字 & ":REM"
                        End If
                    Case en.DriveType.CDROM
                        Drive文字列(row) &= " " & 文字 & ":CD"

                    Case en.DriveType.Remote
                        Drive文字列(row) &= " " & 文字 & ":NET"

                    Case en.DriveType.Fixed
                        Drive文字列(row) &= " " & 文字 & ":"

                End Select
                If Len(Drive文字列(row)) >= 60 Then
                    row += 1
                End If
            Next

            ' Element 0 of the array is never filled, because row starts at 1.
            .Text1 = Drive文字列(1)
            .Text2 = Drive文字列(2)
            .Text3 = Drive文字列(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "パソコン区分"
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            ' Both choices are printed for the customer to circle.
            .Text1 = "デスクトップ・ノート"
            .FrameBold = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "プリンター名"
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = fc.aシステム関係.Get通常使うプリンター名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            ' The ** marks items that are answered by circling, as the footnote below explains.
            .Text1 = "外部バックアップの手段**"
            .width = 440 : .height = 120
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = "無し ・ USBメモリ ・ MO ・ CD-R(W) ・ DVD"
            .Text2 = "その他（　　　　　　　　）"
            .FrameBold = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "インス　"
            .Text2 = "トール先"
            .width = 150 : .height = 170
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .width = 印刷幅 - .left
        End With
        ' Copying to the same position overlays a frameless text cell on the framed box just made,
        ' so its three lines of text sit inside that box.
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.同位置, 1)
        With Pc
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = fc.aシステム関係.実行時のEXEパス()
            .Text2 = " "
            .Text3 = " (DB) " & PropDB.MSEE_インストールフォルダ
            .top = .top + 0
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "Ｖｅｒ" : .width = 120 : .height = 130
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .width = 印刷幅 - .left
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.同位置, 1)
        With Pc
            .NoFrame = True
            .top = .top - 20 '単に間をつめるため
            .Text1 = " " & fc.aシステム関係.バージョン番号()
            ' Appends the last-modified timestamp of the running EXE, found from its name plus
            ' ".Exe", after the version number.
            .Text1 &= " " & fc.d日付関係.西暦YMDHMS(fc.fファイル関係.ファイルの更新日を取得(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名() & ".Exe")))
            Dim s As String = PropRes.SQL_ServerName
            ' When the SQL server name equals this computer's name, "(自PC)" is printed instead of
            ' repeating the name.
            If s = fc.nネットワーク関係.コンピュータ名() Then s = "(自PC)"
            .Text3 = " PC名：" & fc.nネットワーク関係.コンピュータ名() & " Server名：" & s _
                    & " Client:" & m認証.Calc認証番号からクライアント数_計算("", "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .NoFrame = True
            .Fontsize = 8
            .Text1 = "** 該当する項目を○で囲んでください。"
            ' The footnote is placed at absolute left 50, 50 below the position it was copied to,
            ' with zero width and height 30.
            .left = 50 : .top += 50 : .width = 0 : .height = 30
        End With
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Fontsize = 8
            .Text1 = "※ お手数ですが、太枠内はお客さまがご記入ください。"
        End With
        印刷left = 印刷幅
        Pc = New c印刷_Cell : Out印刷データリスト.Add(Pc)
        With Pc
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10
            .left = 印刷left : .top = 印刷top : .width = 240 : .height = 100
            .Text1 = "連絡区分**"
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = " 要望　・　質問　・　トラブル"
            .FrameBold = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Right-column cells stretch to the paper width: for example, a left of 1610 (1370 +
            ' 240) gives 2750 - 1610 = 1140.
            .width = 印刷用紙幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "標　　　　題"
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .FrameBold = 6
            .width = 印刷用紙幅 - .left
        End With

        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .Text1 = "機能名**"
            .height = 140
        End With
        Pc行頭 = Pc
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.右, 1)
        With Pc
            .Text1 = ""
            Dim fNo As Integer = 0

            Dim Drive機能列(10) As String
            Dim kinou As New List(Of String)
            row1No = 1
            ' The leading slash makes element 0 empty, so the loop from 1 covers the nine names;
            ' the full-width padding keeps the entries about the same width.
            kinou.AddRange(Microsoft.VisualBasic.Split("/利用者情報　　　/アセスメント　　/サービス計画　　/月間スケジュール/日常業務　　　　/スケジュール実績/請求　　　　　　/登録情報　　　　/維持管理　　　　", "/"))
            For fNo = 1 To kinou.Count - 1
                ' Element 0 serves as scratch space for the current name, while elements 1 to 3
                ' collect the printed lines.
                Drive機能列(0) = kinou(fNo)
                ' When IsSisetu_32_33_51 is set, the third name is replaced by empty text.
                If PropRes.IsSisetu_32_33_51 And fNo = 3 Then
                    '提供者のアセスメントは申請しなくても出来るようにする
                    Drive機能列(0) = ""
                End If
                ' Names 1, 4 and 7 open a line, so they get no leading separator.
                If Not (fNo = 1 Or fNo = 4 Or fNo = 7) Then
                    Drive機能列(row1No) &= "　・　 " '先頭は入れない
                End If
                Drive機能列(row1No) &= Drive機能列(0)

                ' The line advances after names 3 and 6, giving three lines of three names: 1-3,
                ' 4-6 and 7-9.
                If fNo = 3 Or fNo = 6 Then
                    row1No += 1
                End If

            Next

            .Text1 = Drive機能列(1)
            .Text2 = Drive機能列(2)
            .Text3 = Drive機能列(3)
            .FrameBold = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 印刷用紙幅 - .left
        End With
        Pc = Pc.CellCopy(Pc行頭, Out印刷データリスト, en.印刷セル_コピー方向.下, 1)
        With Pc
            .FrameBold = 6
            .width = 印刷用紙幅 - .left
            ' Large write-in box, 1050 high and stretched to the paper width, for the message
            ' body.
            .height = 1050
        End With

        ' A frameless 60-high copy at the same position overlays the 内容 caption on the top-left of
        ' that box.
        Pc = Pc.CellCopy(Pc, Out印刷データリスト, en.印刷セル_コピー方向.同位置, 1)
        With Pc
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "内　　容"
            .width = 印刷用紙幅 - .left
            .height = 60
        End With
        ' The finished sheet becomes one page; the optional image sheet follows as a separate
        ' page.
        pageAllDataList.Add(Out印刷データリスト)
        ' イメージシートを作成
        If is画面ハードコピー添付あり Then
            Out印刷データリスト = New System.Collections.Generic.List(Of c印刷_Cell)
            ' Bitmap cell at 0,0, 2760 by 1810; the list is handed to the constructor instead of
            ' being filled with Add, and is then appended as the next page.
            Pc = New c印刷_Cell(Out印刷データリスト, fc._印刷ビットマップ_データ, 0, 0, 2760, 1810, True)
            pageAllDataList.Add(Out印刷データリスト)
        End If
    End Sub

End Module

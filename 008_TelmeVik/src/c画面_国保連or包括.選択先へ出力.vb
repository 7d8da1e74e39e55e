' Handles the output button: it writes the prepared billing records in m伝送データ_リスト to the
' destination chosen by five radio buttons, handled in four branches: a dated CD-R folder tree, a
' removable drive, per-office folders under C:\kaigo\Kaigo_d\DataSend for transmission software
' (plain or internet mode), or per-office folders under getでんそう君フォルダ名. Each branch first clears or
' keeps earlier output. It then saves every record through c伝送データ_フォーマット.Save_File, choosing a
' two-digit branch number so existing files are not overwritten, and passes names through
' get国保連仕様のファイル名. Files named in d給付管理票の結合1's three-months-earlier lists get special handling
' during clearing. Any branch can set cancel to stop; only when nothing cancelled are the matching
' rows of T_請求管理_請求履歴一覧 flagged with an output state for the chosen destination.
Option Strict Off
Option Explicit On

Partial Public Class c画面_国保連or包括
    Inherits c画面_基本

    ''' <summary>
    ''' Relies on the class fields m伝送データ_リスト, m請求JOBリスト and m国保連データ_リスト already holding the
    ''' prepared data, and leaves the CD-R target path in mCD_R用の年月Folder so it can be opened at the
    ''' end.
    ''' </summary>
    Private Sub クライアントForm_btn選択先へ出力_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs)


        If mIs請求データ出力可能 = True Then

        Else

            ' The message always shows, but output is refused only if Shift is not held at the
            ' moment the message is dismissed, so holding Shift overrides the mIs請求データ出力可能 check.
            MsgBox("請求データは１日以降に作成します。")
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                Exit Sub
            End If
        End If

        ' The merge flag is read and cleared at once, so the prefix in the confirmation text
        ' applies to this click only, even if the user then answers No or an early check exits.
        Dim str給付管理マージ As String = IIf(mIs給付管理マージ後の出力, "給付管理マージ後の", "")
        mIs給付管理マージ後の出力 = False

        Dim cancel As Boolean = False

        ' When this is unchecked, the media prompt and the wipe question in the MO branch are
        ' asked for the first office only; when checked, they repeat for every office so media can
        ' be swapped between offices.
        Dim chk複数メディア分割 As Boolean = クライアントForm.chk複数メディア分割.Checked
        Dim is最初だけ確認したか_フロッピー選択時 As Boolean = False

        ' Both are shared across rows of the MO branch: the drive root is set when the first
        ' office is reached and then prefixes every file name, and the branch counter holds the
        ' number last tried.
        Dim m国保連_ファイル側の枝番号 As Integer
        Dim m国保連_直近のドライブ As String = ""
        Dim 対象年月 As Integer = 0
        '------------------------------------------------------------------------------
        If クライアントForm.cmb請求対象年月.SelectedItem Is Nothing Then
            MsgBox("請求対象年月が選択されていません。")
            Exit Sub
        End If
        対象年月 = fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
        ' A trial entered by pressing the trial button blocks output, but a time-limited trial is
        ' let through.
        If fc.Is期間限定の体験版 = False Then
            If fc.Is体験版ボタン押下による体験版モード Then
                MsgBox("体験版では、この操作を行うことが出来ません")

                Exit Sub
            End If
        End If
        ' At least one destination must be chosen; the If/ElseIf chain below then runs only the
        ' first checked branch.
        If クライアントForm.radioCD_R用データ作成.Checked = False _
                                        AndAlso クライアントForm.radioMOフロッピィ.Checked = False _
                                        AndAlso クライアントForm.radio国保連伝送ソフトへ引継ぎ.Checked = False _
                                        AndAlso クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = False _
                                        AndAlso クライアントForm.radioでんそう君ソフトへ引き継ぎ.Checked = False Then
            MsgBox( _
                    "国保連伝送ソフトへ引継ぎか、" & vbCr & _
                    "MO/フロッピィか、" & vbCr & _
                    "でんそう君ソフトへ引き継ぎかを選択してください")
            Exit Sub
        End If


        disp作成済み国保連データ()


        If MsgBox(str給付管理マージ + "データを出力します。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The three transmission options are stored only from the national-federation tab, so
        ' other tabs keep whatever was stored before.
        If Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力 Then
            PropIni.請求オプション_伝送による請求 = クライアントForm.radio国保連伝送ソフトへ引継ぎ.Checked
            PropIni.請求オプション_インターネット請求 = クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked
            PropIni.請求オプション_でんそう君へ引継ぎ = クライアントForm.radioでんそう君ソフトへ引き継ぎ.Checked
        End If

        If クライアントForm.cmbドライブ_国保連.SelectedItem IsNot Nothing Then
            ' Only the first character of the drive key is kept; for example a key of "E:\" stores
            ' "E".
            PropIni.請求オプション_FDまたはMO = Mid(CType(クライアントForm.cmbドライブ_国保連.SelectedItem, cComboData).内部キー, 1, 1)
        Else
            PropIni.請求オプション_FDまたはMO = ""
        End If
        PropIni.請求オプション_MOに出力 = クライアントForm.chkMOに出力.Checked

        PropIni.請求オプション_CD_Rに出力 = クライアントForm.radioCD_R用データ作成.Checked

        If クライアントForm.radioCD_R用データ作成.Checked = True Then

            ' A stored folder that no longer exists is forgotten, so the create prompt below is
            ' shown instead of writing to a missing path.
            If fc.fファイル関係.Isフォルダが存在(PropIni.請求オプション_CD_R出力フォルダ) = False Then
                PropIni.請求オプション_CD_R出力フォルダ = ""
            End If
            If "" = PropIni.請求オプション_CD_R出力フォルダ Then
                If MsgBox("出力フォルダが指定されていません。新規作成しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    MsgBox("キャンセルされました。")
                    Exit Sub
                Else
                    ' Declining ends the click before any file is touched; accepting uses
                    ' getCD_R出力フォルダ名 and remembers it in PropIni.
                    Dim write出力User As String = getCD_R出力フォルダ名()

                    If fc.fファイル関係.Isフォルダが存在(write出力User) = False Then
                        If fc.fファイル関係.フォルダを作成(write出力User) = True Then
                            'OK
                        Else
                            MsgBox("「" + write出力User + "」フォルダを作成できませんでした。")
                            Exit Sub
                        End If
                    End If
                    PropIni.請求オプション_CD_R出力フォルダ = write出力User
                End If
            End If

            ' Builds <root>\居宅版\(国保連請求 or 包括支援請求)\<period>分 one level at a time, creating each
            ' missing level; a failure at any level aborts the click.
            mCD_R用の年月Folder = PropIni.請求オプション_CD_R出力フォルダ

            mCD_R用の年月Folder += "\居宅版"
            If fc.fファイル関係.Isフォルダが存在(mCD_R用の年月Folder) = False Then
                If fc.fファイル関係.フォルダを作成(mCD_R用の年月Folder) = False Then
                    MsgBox("「" + mCD_R用の年月Folder + "」フォルダを作成できませんでした。")
                    Exit Sub
                End If
            End If

            mCD_R用の年月Folder += IIf(Run.MinorNo = en.タブシート_番号.請求_包括支援_データ出力, "\包括支援請求", "\国保連請求")
            If fc.fファイル関係.Isフォルダが存在(mCD_R用の年月Folder) = False Then
                If fc.fファイル関係.フォルダを作成(mCD_R用の年月Folder) = False Then
                    MsgBox("「" + mCD_R用の年月Folder + "」フォルダを作成できませんでした。")
                    Exit Sub
                End If
            End If


            ' Scans the job list for the earliest and latest target month; 999999 starts the
            ' minimum above any six-digit year-month integer.
            Dim 最大年月 As Integer = 0
            Dim 最小年月 As Integer = 999999
            For Each p請求 As cデータ_請求手順定義 In m請求JOBリスト
                If 最大年月 < p請求.対象年月 Then 最大年月 = p請求.対象年月
                If 最小年月 > p請求.対象年月 Then 最小年月 = p請求.対象年月
            Next

            Dim s対象年月 As String = ""
            ' With two or more jobs the period is the minimum and maximum months, each formatted
            ' by 和暦YM and joined with ～; with one job only the minimum is used.
            If 2 <= m請求JOBリスト.Length Then
                s対象年月 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(最小年月), False) + "～" + fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(最大年月), False)
            Else
                s対象年月 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(最小年月), False)
            End If

            mCD_R用の年月Folder += "\" + s対象年月 + "分"

            If fc.fファイル関係.Isフォルダが存在(mCD_R用の年月Folder) = False Then
                If fc.fファイル関係.フォルダを作成(mCD_R用の年月Folder) = False Then
                    MsgBox("「" + mCD_R用の年月Folder + "」フォルダを作成できませんでした。")
                    Exit Sub
                End If
            End If

            Dim is最初だけ確認した_CD作成時 As Boolean = False
            Dim is削除した_CD作成時 As Boolean = False

            ' Earlier output is cleared one level down: each subfolder of the period folder has
            ' its files deleted and is then removed. Files lying directly in the period folder are
            ' not touched. The confirmation is asked once, on the first file found, and No leaves
            ' everything from that file on in place.
            Dim 保存フォルダー一覧 As String() = fc.fファイル関係.フォルダ名の全取得(mCD_R用の年月Folder, "*.*")
            For Each フォルダ As String In 保存フォルダー一覧
                If "" = フォルダ Then Continue For

                Dim ファイル一覧 As String() = fc.fファイル関係.ファイル名の全取得(フォルダ, "*.*")
                For Each file As String In ファイル一覧
                    If "" = file Then Continue For

                    If is最初だけ確認した_CD作成時 = False Then
                        is最初だけ確認した_CD作成時 = True

                        If MsgBox("既にデータが存在します。" & _
                                  "クリアして続行しますか?" & vbCr & " - " + file, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                    fc.fファイル関係.ファイルを削除(file)
                Next
                fc.fファイル関係.フォルダを削除(フォルダ)
            Next

            Dim 事業所番号_前回 As String = ""
            ' The three-months-earlier cleanup runs whenever the office number differs from the
            ' previous row's. For each such change it deletes only the first listed file that
            ' still exists.
            For Each d伝送データ As c画面_国保連or包括.c伝送データ_フォーマット In m伝送データ_リスト
                If 事業所番号_前回 <> d伝送データ.事業所番号 Then
                    事業所番号_前回 = d伝送データ.事業所番号
                    If 0 < d給付管理票の結合1.三月以前_給付管理データ_ファイル名_リスト.Count Then
                        For Each file As String In d給付管理票の結合1.三月以前_給付管理データ_ファイル名_リスト
                            If fc.fファイル関係.Isファイルが存在(file) = True Then
                                fc.fファイル関係.ファイルを削除(file)
                                Exit For
                            End If
                        Next
                    End If
                End If

                ' Each row is saved under a J<office number> subfolder; the create result is not
                ' checked, so an existing folder is simply reused.
                Dim jフォルダ As String = "\J" + d伝送データ.事業所番号
                fc.fファイル関係.フォルダを作成(mCD_R用の年月Folder + jフォルダ)

                Dim ファイル名 As String = mCD_R用の年月Folder + jフォルダ + "\" + d伝送データ.ファイル名
                ' On the 包括支援 tab without the 包括支援 license, the base name becomes its first
                ' character + office number + "_" + the rest of the base name from its second
                ' character on. For example, base "H0001_01.csv" with office "1234567890" gives
                ' "H1234567890_0001_01.csv".
                If m認証.Is包括支援版 = False Then
                    If Run.MinorNo = en.タブシート_番号.請求_包括支援_データ出力 Then
                        ファイル名 = _
                                        mCD_R用の年月Folder + jフォルダ + "\" + _
                                        Mid(d伝送データ.ファイル名, 1, 1) + d伝送データ.事業所番号 + _
                                        "_" + Mid(ファイル名, InStrRev(ファイル名, "\") + 2)
                    End If
                End If


                ' The form-type code is fixed here for every row, unlike the MO branch, which can
                ' switch it. A save failure sets cancel and stops the loop before the history
                ' update.
                Dim s帳票種別 As String = "4"
                If False = c伝送データ_フォーマット.Save_File(False, get国保連仕様のファイル名(ファイル名), s帳票種別, d伝送データ) Then
                    cancel = True
                    Exit For
                End If
            Next
        ElseIf クライアントForm.radioMOフロッピィ.Checked = True Then
            ' The drive key chosen in the combo is used both as the drive to check and as the root
            ' for every file written in this branch.
            If クライアントForm.cmbドライブ_国保連.SelectedItem Is Nothing Then
                MsgBox("ドライブを選択してください。")
                Exit Sub
            End If

            Dim 事業所番号_前回 As String = ""
            For Each d伝送データ As c画面_国保連or包括.c伝送データ_フォーマット In m伝送データ_リスト

                ' Office-level work happens only when the office number changes between
                ' consecutive rows. Rows for the same office should therefore be adjacent, or the
                ' prompt and cleanup repeat.
                If 事業所番号_前回 <> d伝送データ.事業所番号 Then
                    If is最初だけ確認したか_フロッピー選択時 = False Then
                        If MsgBox("事業所 <" + d伝送データ.事業所番号 + "> のデータを出力します。" & _
                                        "メディアの準備はよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            MsgBox("処理を中断しました。")
                            Exit Sub
                        End If
                    End If
                    事業所番号_前回 = d伝送データ.事業所番号


                    Dim d As cComboData = CType(クライアントForm.cmbドライブ_国保連.SelectedItem, cComboData)
                    Dim di As New System.IO.DriveInfo(d.内部キー)

                    ' Polls readiness only when the user presses Retry; Cancel sets cancel and
                    ' leaves the row loop without writing anything for this office.
                    Do Until di.IsReady
                        If MsgBox("ドライブの準備ができていません。", MsgBoxStyle.RetryCancel) = MsgBoxResult.Cancel Then
                            cancel = True
                            Exit Do
                        End If
                    Loop
                    If cancel Then
                        Exit For
                    End If

                    m国保連_直近のドライブ = d.内部キー
                    Dim is存在した As Boolean = False

                    ' Only tells whether the drive root holds any file; the wipe question below
                    ' uses it.
                    Dim 保存ファイル一覧 As String() = fc.fファイル関係.ファイル名の全取得(d.内部キー, "*.*")

                    For i As Integer = 0 To 保存ファイル一覧.Length - 1
                        If "" <> 保存ファイル一覧(i) Then
                            is存在した = True
                        End If
                    Next

                    ' When earlier three-month data is listed, the drive is not wiped. Only the
                    ' first listed file found is deleted, under either its plain name or its
                    ' get国保連仕様のファイル名 form.
                    If 0 < d給付管理票の結合1.三月以前_給付管理データ_ファイル名_リスト.Count Then
                        For Each fileName As String In d給付管理票の結合1.三月以前_給付管理データ_ファイル名_リスト
                            If fc.fファイル関係.Isファイルが存在(fileName) = True Then
                                fc.fファイル関係.ファイルを削除(fileName)
                                Exit For
                            End If
                            If fc.fファイル関係.Isファイルが存在(get国保連仕様のファイル名(fileName)) = True Then
                                fc.fファイル関係.ファイルを削除(get国保連仕様のファイル名(fileName))
                                Exit For
                            End If
                        Next
                    Else
                        ' Without that list, the first office may wipe every file at the drive
                        ' root after a Yes. A failed delete sets cancel, which is acted on just
                        ' below.
                        If is最初だけ確認したか_フロッピー選択時 = False Then
                            If is存在した = True Then
                                If MsgBox(d.内部キー + " にファイルが存在します。全て削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    For Each file As String In 保存ファイル一覧
                                        If "" = file Then Continue For

                                        If Not fc.fファイル関係.ファイルを削除(file) Then
                                            cancel = True
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    End If

                    ' This flag is set only after the first office's prompts have run, so with
                    ' splitting off later offices skip both the media prompt and the wipe.
                    If chk複数メディア分割 = False Then
                        is最初だけ確認したか_フロッピー選択時 = True
                    End If

                    If cancel Then
                        Exit For
                    End If

                End If

                ' Applies the same office-number renaming as the CD-R branch on the 包括支援 tab
                ' without the license, but roots the file at the drive.
                Dim ファイル名 As String = m国保連_直近のドライブ + d伝送データ.ファイル名
                If False = m認証.Is包括支援版 And Run.MinorNo = en.タブシート_番号.請求_包括支援_データ出力 Then

                    ファイル名 = _
                                    m国保連_直近のドライブ + _
                                    Mid(d伝送データ.ファイル名, 1, 1) + d伝送データ.事業所番号 + _
                                    "_" + Mid(ファイル名, InStrRev(ファイル名, "\") + 2)
                End If

                ' Bumps the two-digit branch until the name is free. The text from two characters
                ' before the extension dot goes to fc.ToInt, is incremented, and is written back
                ' as "00". For example, if "X_01.csv" exists and the counter reads 1, the next
                ' name tried is "X_02.csv". The existence check uses the name before
                ' get国保連仕様のファイル名 is applied.
                Do While fc.fファイル関係.Isファイルが存在(ファイル名)
                    m国保連_ファイル側の枝番号 = fc.ToInt(Mid(ファイル名, InStrRev(ファイル名, ".") - 2), False)
                    m国保連_ファイル側の枝番号 += 1
                    ファイル名 = Mid(ファイル名, 1, InStrRev(ファイル名, ".") - 2 - 1) + Format(m国保連_ファイル側の枝番号, "00") + ".csv"
                Loop


                ' The form-type code switches only on the national-federation tab with the MO
                ' option set.
                Dim s帳票種別 As String = "4"
                If Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力 Then
                    If PropIni.請求オプション_MOに出力 = True Then
                        s帳票種別 = "2"
                    End If
                End If
                If False = c伝送データ_フォーマット.Save_File(False, get国保連仕様のファイル名(ファイル名), s帳票種別, d伝送データ) Then
                    cancel = True
                    Exit For
                End If
            Next
        ElseIf クライアントForm.radio国保連伝送ソフトへ引継ぎ.Checked = True _
                OrElse クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = True Then
            ' Only a failure to create the top folder aborts, silently; failures at the two lower
            ' levels are ignored here.
            If fc.fファイル関係.Isフォルダが存在("C:\kaigo") = False Then
                If fc.fファイル関係.フォルダを作成("C:\kaigo") = False Then
                    Exit Sub
                End If
            End If
            If fc.fファイル関係.Isフォルダが存在("C:\kaigo\Kaigo_d") = False Then
                fc.fファイル関係.フォルダを作成("C:\kaigo\Kaigo_d")
            End If
            If fc.fファイル関係.Isフォルダが存在("C:\kaigo\Kaigo_d\DataSend") = False Then
                fc.fファイル関係.フォルダを作成("C:\kaigo\Kaigo_d\DataSend")
            End If


            ' Records whether any row is a 様式第十一 record. The delete prompt for existing K files
            ' below is offered only in that case.
            Dim 様式第十一あり As Boolean = False
            For Each d伝送データ As c画面_国保連or包括.c伝送データ_フォーマット In m伝送データ_リスト
                If d伝送データ.Is様式第十一 Then
                    様式第十一あり = True
                    Exit For
                End If
            Next

            Dim クリアする_給付管理 As Boolean = False
            Dim ask様式第十一を削除 As Boolean = False
            Dim ext第二 As Integer = 0
            Dim ext第一 As Integer = 0
            Dim s_J As String = ""
            Dim s0か1か As String = "0"

            ' First pass: makes sure each office has a DataSend folder. Plain mode names it "J" +
            ' office + "0"; internet mode names it "KJ" + the office's first two characters +
            ' office, with no trailing "0".
            Dim フォルダ名 As String() = fc.fファイル関係.フォルダ名の全取得("C:\kaigo\Kaigo_d\DataSend", "*.*")

            For Each d伝送データ As c画面_国保連or包括.c伝送データ_フォーマット In m伝送データ_リスト

                s_J = "J"
                If クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = True Then
                    s_J = "KJ" + Mid(d伝送データ.事業所番号, 1, 2)
                    s0か1か = ""
                End If


                Dim is存在した As Boolean = False
                For Each sf As String In フォルダ名
                    If "" = sf Then Continue For

                    If is国保連伝送データ用のフォルダ名(sf) = False Then
                        Continue For
                    End If
                    ' Takes the ten characters before the optional trailing "0" of the folder
                    ' name. For example, with a 10-character office number, "J12345678900" (length
                    ' 12) starts at 12-9-1 = 2, and "KJ121234567890" (length 14) starts at 14-9-0
                    ' = 5; both yield the office number.
                    Dim 末尾 As String = Mid(sf, InStrRev(sf, "\") + 1)
                    末尾 = Mid(末尾, Len(末尾) - 9 - Len(s0か1か), 10)

                    ' The prefix test only asks whether some path segment starts with s_J; the
                    ' extracted tail must also equal the office number.
                    If 0 < InStrRev(sf, "\" + s_J) Then
                        If d伝送データ.事業所番号 = 末尾 Then
                            is存在した = True
                            Exit For
                        End If
                    End If
                Next

                ' The folder list was read before this loop, so a folder created for one row is
                ' not seen by later rows of the same office.
                If False = is存在した Then
                    If False = fc.fファイル関係.フォルダを作成("C:\kaigo\Kaigo_d\DataSend\" + s_J + d伝送データ.事業所番号 + s0か1か) Then
                        Exit Sub
                    End If
                End If
            Next

            ' Second pass over a fresh folder list. The branch counters and the old-data flag
            ' restart for each folder, so numbering is worked out per office folder.
            Dim is国保連伝送データだけ存在した As Boolean = False
            フォルダ名 = fc.fファイル関係.フォルダ名の全取得("C:\kaigo\Kaigo_d\DataSend", "*.*")
            For Each d伝送 As String In フォルダ名
                If "" = d伝送 Then Continue For

                ext第二 = 0
                ext第一 = 0
                is国保連伝送データだけ存在した = False

                Dim is存在した As Boolean = False
                For Each d伝送データ As c画面_国保連or包括.c伝送データ_フォーマット In m伝送データ_リスト

                    ' s_J and s1か0か are rebuilt per row because the internet prefix depends on
                    ' each row's office number.
                    s_J = "KJ" + Mid(d伝送データ.事業所番号, 1, 2)
                    If クライアントForm.radio国保連伝送ソフトへ引継ぎ.Checked = True Then
                        s_J = "J"
                    End If
                    Dim s1か0か As String = ""
                    If クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = True Then
                        s1か0か = "KJ" + Mid(d伝送データ.事業所番号, 1, 2)
                    End If


                    Dim 末尾 As String = Mid(d伝送, InStrRev(d伝送, "\") + 1)
                    If is国保連伝送データ用のフォルダ名(d伝送) = False Then
                        Continue For
                    End If
                    末尾 = Mid(末尾, Len(末尾) - 9 - Len(s0か1か), 10)
                    If 0 < InStrRev(d伝送, "\" + s_J) Then
                        If 末尾 = d伝送データ.事業所番号 Then

                            is存在した = True
                            ' Existing .lzh files are examined if there are any; only a folder
                            ' with none falls back to its .csv files.
                            Dim s国保連伝送データファイル名() As String = fc.fファイル関係.ファイル名の全取得(d伝送, "*.lzh")
                            Dim LZHあった As Boolean = False
                            For Each s国保連伝送データファイル As String In s国保連伝送データファイル名
                                If "" = s国保連伝送データファイル Then Continue For

                                LZHあった = True
                                Exit For
                            Next

                            If LZHあった = True Then
                            Else
                                s国保連伝送データファイル名 = fc.fファイル関係.ファイル名の全取得(d伝送, "*.csv")
                            End If

                            For Each s国保連伝送データファイル As String In s国保連伝送データファイル名
                                If "" = s国保連伝送データファイル Then Continue For


                                ' Files whose name starts with "K" are 給付管理 files. Any other file
                                ' that shares the row's first five name characters only raises
                                ' ext第一.
                                If "K" = Mid(s国保連伝送データファイル, InStrRev(s国保連伝送データファイル, "\") + 1, 1) Then
                                    If 0 < d給付管理票の結合1.三月以前_給付管理データ_ファイル名_リスト.Count Then
                                        Dim is削除した As Boolean = False
                                        For Each s三月以前 As String In d給付管理票の結合1.三月以前_給付管理データ_ファイル名_リスト
                                            ' A K file matching an entry of the three-month list,
                                            ' by plain or spec name and ignoring case, is deleted
                                            ' and skipped. It also marks the folder so a 様式第十一 row
                                            ' is written with branch 99.
                                            If LCase(s三月以前) = LCase(s国保連伝送データファイル) Then
                                                is削除した = True
                                                is国保連伝送データだけ存在した = True
                                                Exit For
                                            End If
                                            If LCase(s三月以前) = LCase(get国保連仕様のファイル名(s国保連伝送データファイル)) Then
                                                is削除した = True
                                                is国保連伝送データだけ存在した = True
                                                Exit For
                                            End If
                                        Next

                                        If is削除した = True Then
                                            fc.fファイル関係.ファイルを削除(s国保連伝送データファイル)
                                            Continue For
                                        End If
                                    End If

                                    ' The delete question is asked at most once per click. A Yes
                                    ' then deletes every later K file in every folder, and a
                                    ' failed delete ends the click without the history update.
                                    If 様式第十一あり = True Then
                                        If False = クリアする_給付管理 Then
                                            クリアする_給付管理 = True

                                            If MsgBox("給付管理に関する請求データが既に存在します。削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                                ask様式第十一を削除 = True
                                            End If
                                        End If
                                    End If

                                    If ask様式第十一を削除 = True Then
                                        If False = fc.fファイル関係.ファイルを削除(s国保連伝送データファイル) Then
                                            Exit Sub
                                        End If
                                    Else
                                        ' Without deletion, K files sharing the row's first five
                                        ' name characters raise ext第二 to their highest branch + 1.
                                        ' For example, if branches read back 0 and 3, in either
                                        ' order, ext第二 ends at 4.
                                        If Mid(d伝送データ.ファイル名, 1, 5) _
                                                = Mid(s国保連伝送データファイル, InStrRev(s国保連伝送データファイル, "\") + 1, 5) Then

                                            If ext第二 <= fc.ToInt(Mid(s国保連伝送データファイル, InStrRev(s国保連伝送データファイル, ".") - 2), False) Then
                                                ext第二 = fc.ToInt(Mid(s国保連伝送データファイル, InStrRev(s国保連伝送データファイル, ".") - 2), False) + 1
                                            End If
                                        End If
                                    End If


                                ElseIf Mid(d伝送データ.ファイル名, 1, 5) _
                                        = Mid(s国保連伝送データファイル, InStrRev(s国保連伝送データファイル, "\") + 1, 5) Then

                                    If ext第一 <= fc.ToInt(Mid(s国保連伝送データファイル, InStrRev(s国保連伝送データファイル, ".") - 2), False) Then
                                        ext第一 = fc.ToInt(Mid(s国保連伝送データファイル, InStrRev(s国保連伝送データファイル, ".") - 2), False) + 1
                                    End If
                                End If

                            Next

                            ' The record is first written to a temp folder beside the executable,
                            ' with form-type code "1", or "7" in internet mode. The save result is
                            ' not checked.
                            Dim lzh国保連用_FDへ出力 As String = fc.aシステム関係.実行時のEXEパス() + "\請求temp\J" + d伝送データ.事業所番号 + "0\"
                            Dim s帳票種別 As String = "1"
                            If クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = True Then
                                s帳票種別 = "7"
                            End If
                            c伝送データ_フォーマット.Save_File(True, lzh国保連用_FDへ出力 + d伝送データ.ファイル名, s帳票種別, d伝送データ)


                            ' A 様式第十一 row uses ext第二, but switches to 99 when old three-month data
                            ' was found or its own name already contains "_99."; any other row
                            ' uses ext第一 with prefix H.
                            Dim _ext As Integer = ext第二
                            If d伝送データ.Is様式第十一 Then
                                If True = is国保連伝送データだけ存在した Then
                                    _ext = 99
                                Else
                                    If InStr(d伝送データ.ファイル名, "_99.") > 0 Then
                                        _ext = 99
                                    End If
                                End If
                            End If

                            Dim sex As String = "K"

                            If False = d伝送データ.Is様式第十一 Then
                                _ext = ext第一
                                sex = "H"
                            End If


                            ' If the branch in the saved name differs from the chosen one, the
                            ' temp file is renamed to prefix + __和暦YYYYMM_内部用 of 対象年月_開始 + the
                            ' two-digit branch + ".csv". A failed rename cancels.
                            Dim f_done_c As String = lzh国保連用_FDへ出力 + d伝送データ.ファイル名
                            If fc.ToInt(Mid(d伝送データ.ファイル名, InStrRev(d伝送データ.ファイル名, ".") - 2), False) <> _ext Then
                                f_done_c = lzh国保連用_FDへ出力 + sex + _
                                            fc.d日付関係.__和暦YYYYMM_内部用(d伝送データ.対象年月_開始) _
                                            + Format(_ext, "00") + ".csv"
                                If False = fc.fファイル関係.ファイルの変名(lzh国保連用_FDへ出力 + d伝送データ.ファイル名, f_done_c) Then
                                    cancel = True
                                    Exit For
                                End If
                            End If

                            ' Destination folder for this row. It must match the folder-name rule
                            ' of the first pass, or a new folder is created here.
                            Dim f_frexp As String = "C:\kaigo\Kaigo_d\DataSend\" + s_J + d伝送データ.事業所番号 + s0か1か

                            If クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = True Then
                                f_frexp = "C:\kaigo\Kaigo_d\DataSend\" + s1か0か + d伝送データ.事業所番号 + s0か1か
                            End If
                            If False = fc.fファイル関係.Isフォルダが存在(f_frexp) Then
                                If False = fc.fファイル関係.フォルダを作成(f_frexp) Then
                                    cancel = True
                                    Exit For
                                End If
                            End If

                            ' Renames the temp file to its get国保連仕様のファイル名 form when that differs,
                            ' replacing any file already there. The rename result is not checked,
                            ' but later steps use the new name.
                            Dim f_done_h As String = get国保連仕様のファイル名(f_done_c)
                            If f_done_c <> f_done_h Then
                                If fc.fファイル関係.Isファイルが存在(f_done_h) = True Then
                                    fc.fファイル関係.ファイルを削除(f_done_h)
                                End If

                                fc.fファイル関係.ファイルの変名(f_done_c, f_done_h)

                                f_done_c = f_done_h
                            End If

                            ' Plain mode compresses the file into a same-named .lzh in the
                            ' destination, and cLZH's IsFailed decides cancel. Internet mode
                            ' copies the .csv across unchanged.
                            If クライアントForm.radio国保連伝送ソフトへ引継ぎ.Checked = True Then
                                Dim s実ファイル名 As String = Mid(f_done_c, InStrRev(f_done_c, "\") + 1)
                                Dim s空文字列_1024 As String = fc.s文字関係.To文字列_半角文字数桁固定("", 1024, True)
                                s実ファイル名 = Mid(s実ファイル名, 1, InStrRev(s実ファイル名, ".")) + "lzh"
                                s実ファイル名 = f_frexp + "\" + s実ファイル名
                                Dim lzh As New cLZH(0, s実ファイル名, f_done_c, s空文字列_1024)
                                lzh.do圧縮()
                                cancel = lzh.IsFailed

                            ElseIf クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = True Then
                                Dim ファイル名_送信用 As String = Mid(f_done_c, InStrRev(f_done_c, "\") + 1)
                                fc.fファイル関係.ファイルを複写(f_done_c, f_frexp + "\" + ファイル名_送信用)
                            End If
                            If cancel Then
                                Exit For
                            End If
                        End If
                    End If
                Next

                If cancel Then
                    Exit For
                End If
            Next
        ElseIf クライアントForm.radioでんそう君ソフトへ引き継ぎ.Checked = True Then
            ' The user may decline to create a missing root, which ends the click. The create
            ' result itself is not checked.
            Dim フォルダ名 As String = getでんそう君フォルダ名()
            If fc.fファイル関係.Isフォルダが存在(フォルダ名) = False Then
                If MsgBox(フォルダ名 + " フォルダが存在しません。新規作成しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    MsgBox("キャンセルされました")
                    Exit Sub
                Else
                    fc.fファイル関係.フォルダを作成(フォルダ名)
                End If
            End If

            ' Every existing subfolder is emptied, except files whose full path exactly equals an
            ' entry of the 三月以前分 list (case-sensitive). A folder is removed only if nothing in it
            ' was kept.
            Dim フォルダ名一覧 As String() = fc.fファイル関係.フォルダ名の全取得(フォルダ名, "*.*")
            For Each フォルダー名 As String In フォルダ名一覧
                If "" = フォルダー名 Then Continue For


                Dim 空ではないフォルダあり As Boolean = False
                Dim ファイル名一覧 As String() = fc.fファイル関係.ファイル名の全取得(フォルダー名, "*.*")

                For Each ファイル As String In ファイル名一覧
                    If "" = ファイル Then Continue For

                    Dim is中に入れる As Boolean = False
                    For Each _FILE As String In d給付管理票の結合1.三月以前分_でんそう君用_計画費や明細書_リスト
                        If ファイル = _FILE Then
                            is中に入れる = True
                            Exit For
                        End If
                    Next
                    If is中に入れる = False Then
                        fc.fファイル関係.ファイルを削除(ファイル)
                    Else
                        空ではないフォルダあり = True
                    End If
                Next

                If 空ではないフォルダあり = False Then
                    fc.fファイル関係.フォルダを削除(フォルダー名)
                End If
            Next
            ' Clearing the list means the kept files are protected for this click only.
            d給付管理票の結合1.三月以前分_でんそう君用_計画費や明細書_リスト.Clear()

            ' Rows without an office number get no folder and are skipped again when files are
            ' copied below.
            For Each d伝送データ As c画面_国保連or包括.c伝送データ_フォーマット In m伝送データ_リスト
                If "" = d伝送データ.事業所番号 Then Continue For

                Dim s_dF As String = フォルダ名 + "\J" + d伝送データ.事業所番号
                If fc.fファイル関係.Isフォルダが存在(s_dF) = False Then
                    fc.fファイル関係.フォルダを作成(s_dF)
                End If
            Next


            フォルダ名一覧 = fc.fファイル関係.フォルダ名の全取得(フォルダ名, "*.*")
            For Each フォルダー名 As String In フォルダ名一覧
                If "" = フォルダー名 Then Continue For

                Dim ディレクトリが事業所一致するか_初期値No As Boolean = False
                For Each d伝送データ As c画面_国保連or包括.c伝送データ_フォーマット In m伝送データ_リスト
                    ' Compares up to 12 characters starting at the J of the last "\J" in the path
                    ' against "J" + office number.
                    If InStrRev(フォルダー名, "\J") > 0 _
                                            AndAlso Mid(フォルダー名, InStrRev(フォルダー名, "\J") + 1, 12) = "J" + d伝送データ.事業所番号 Then
                        Dim ext第一 As Integer = 0
                        Dim ext第二 As Integer = 0

                        ディレクトリが事業所一致するか_初期値No = True


                        ' Only non-K .csv files sharing the row's first five name characters raise
                        ' ext第二, using the same highest + 1 rule. ext第一 is not raised in this
                        ' loop.
                        Dim ファイル名一覧 As String() = fc.fファイル関係.ファイル名の全取得(フォルダー名, "*.csv")

                        For Each ファイル As String In ファイル名一覧
                            If "" = ファイル Then Continue For

                            If "K" = Mid(ファイル, InStrRev(ファイル, "\") + 1, 1) Then
                            ElseIf Mid(d伝送データ.ファイル名, 1, 5) _
                                                    = Mid(ファイル, InStrRev(ファイル, "\") + 1, 5) Then
                                If ext第二 <= fc.ToInt(Mid(ファイル, InStrRev(ファイル, ".") - 2), False) Then
                                    ext第二 = fc.ToInt(Mid(ファイル, InStrRev(ファイル, ".") - 2), False) + 1
                                End If
                            End If

                        Next

                        ' Writes with form-type code "1" into the same temp folder pattern used by
                        ' the transmission branch.
                        Dim s_frexp As String = fc.aシステム関係.実行時のEXEパス() + "\請求temp\J" + d伝送データ.事業所番号 + "0\"
                        c伝送データ_フォーマット.Save_File(True, s_frexp + d伝送データ.ファイル名, "1", d伝送データ)

                        ' K rows take ext第一 and other rows ext第二. A saved branch of 99 is kept as
                        ' 99 whenever it differs from the chosen one.
                        Dim _ext As Integer = ext第一
                        Dim sExel As String = "K"
                        If False = d伝送データ.Is様式第十一 Then
                            _ext = ext第二
                            sExel = "H"
                        End If

                        Dim f_done_c As String = s_frexp + d伝送データ.ファイル名
                        ' The renamed form here puts "_" between the date part and the branch, for
                        ' example prefix + date + "_" + "04" + ".csv".
                        Dim extc As Integer = fc.ToInt(Mid(d伝送データ.ファイル名, InStrRev(d伝送データ.ファイル名, ".") - 2), False)
                        If extc <> _ext Then
                            If extc = 99 Then
                                _ext = extc
                            End If
                            f_done_c = s_frexp + sExel + _
                                        fc.d日付関係.__和暦YYYYMM_内部用(d伝送データ.対象年月_開始) + "_" _
                                        + Format(_ext, "00") + ".csv"
                            If fc.fファイル関係.ファイルの変名(s_frexp + d伝送データ.ファイル名, f_done_c) = False Then
                                cancel = True
                                Exit For
                            End If
                        End If

                        Dim s出力先のフォルダ名 As String = フォルダ名 + "\J" + d伝送データ.事業所番号
                        If False = fc.fファイル関係.Isフォルダが存在(s出力先のフォルダ名) Then
                            If False = fc.fファイル関係.フォルダを作成(s出力先のフォルダ名) Then
                                cancel = True
                                Exit For
                            End If
                        End If

                        Dim s実ファイル名 As String = Mid(f_done_c, InStrRev(f_done_c, "\") + 1)
                        ' The file is copied into J<office> under its spec name; the copy result
                        ' is not checked.
                        fc.fファイル関係.ファイルを複写(f_done_c, s出力先のフォルダ名 + "\" + get国保連仕様のファイル名(s実ファイル名))
                        If cancel Then
                            Exit For
                        End If
                    End If

                Next

                If cancel Then
                    Exit For
                End If
            Next

        End If
        ' Any branch that set cancel ends here, before any history row is flagged, even if some
        ' files were already written.
        If cancel Then
            MsgBox("キャンセルされました。")
            Exit Sub
        End If


        ' MO output, the only case not listed, keeps the default "FD出力済み". The chosen string is
        ' the name of the Boolean column set below.
        Dim str_出力状態 As String = "FD出力済み"
        If クライアントForm.radio国保連伝送ソフトへ引継ぎ.Checked OrElse クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
            str_出力状態 = "伝送データ出力済み"
        ElseIf クライアントForm.radioCD_R用データ作成.Checked Then
            str_出力状態 = "CD_R出力済み"
        ElseIf クライアントForm.radioでんそう君ソフトへ引き継ぎ.Checked Then
            str_出力状態 = "でんそう君出力済み"
        End If


        ' For each billing record, up to three history rows are looked up by their own update key.
        ' An empty key is skipped, single quotes are doubled for the SQL literal, and a row is
        ' updated only when found.
        With fc.AdoObj_Upd
            For Each d国保連データ As cデータ_請求_国保連 In m国保連データ_リスト
                If "" <> d国保連データ.請求履歴_様式第二_更新キー Then
                    .GetRs_Update("T_請求管理_請求履歴一覧", _
                                     String.Format("[更新キー] = '{0}'", d国保連データ.請求履歴_様式第二_更新キー.Replace("'", "''")))
                    If Not .EOF Then
                        .SetBoolean(str_出力状態, True)
                        .Update()
                    End If
                End If
                If "" <> d国保連データ.請求履歴_様式第七_更新キー Then
                    .GetRs_Update("T_請求管理_請求履歴一覧", _
                                     String.Format("[更新キー] = '{0}'", d国保連データ.請求履歴_様式第七_更新キー.Replace("'", "''")))
                    If Not .EOF Then
                        .SetBoolean(str_出力状態, True)
                        .Update()
                    End If
                End If
                If "" <> d国保連データ.請求履歴_様式第十一_更新キー Then
                    .GetRs_Update("T_請求管理_請求履歴一覧", _
                                     String.Format("[更新キー] = '{0}'", d国保連データ.請求履歴_様式第十一_更新キー.Replace("'", "''")))
                    If Not .EOF Then
                        .SetBoolean(str_出力状態, True)
                        .Update()
                    End If
                End If
            Next
        End With
        If クライアントForm.radioでんそう君ソフトへ引き継ぎ.Checked Then
            If MsgBox("ファイルのコピーが終わりました。" & vbCr & "続けて、でんそう君へログインしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim s_target As String = "https://www.densoukun.jp/"
                ' The login target gets the stored user ID and password as query parameters only
                ' when both are non-empty; otherwise only the site root is opened. The output
                ' folder is opened as well.
                If "" <> PropDB.FC_でんそう君_UserId AndAlso "" <> PropDB.FC_でんそう君_Password Then
                    s_target += String.Format("aspc/member/member_auth.php?mode=enc&member_id={0}&member_pw={1}", PropDB.FC_でんそう君_UserId, PropDB.FC_でんそう君_Password)
                End If

                fc.aシステム関係.ブラウザをIE限定で開く(s_target)
                fc.aシステム関係.URLまたはMailで開く(getでんそう君フォルダ名())
            Else
                ' Declining the login shows the same completion message as the other destinations.
                If クライアントForm.radioCD_R用データ作成.Checked = True Then
                    If MsgBox("ファイルのコピーが終わりました。CD-R出力用フォルダを開きますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    fc.aシステム関係.URLまたはMailで開く(mCD_R用の年月Folder)
                Else
                    MsgBox("ファイルのコピーが終わりました。")
                End If
            End If
        Else
            If クライアントForm.radioCD_R用データ作成.Checked = True Then
                ' Answering No returns before the refresh and button-state changes that follow, so
                ' those run only when the folder is opened or another destination was used.
                If MsgBox("ファイルのコピーが終わりました。CD-R出力用フォルダを開きますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
                fc.aシステム関係.URLまたはMailで開く(mCD_R用の年月Folder)
            Else
                MsgBox("ファイルのコピーが終わりました。")
            End If
        End If

        クライアントForm_btn再表示_Click(Nothing, Nothing)

        クライアントForm.grp請求データ出力先の状態.Enabled = True
        クライアントForm.btnファイル削除.Enabled = False

    End Sub


End Class

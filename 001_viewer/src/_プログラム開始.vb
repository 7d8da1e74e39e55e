''' <summary>
''' Startup entry point. After enabling visual styles and initializing fc, it runs maintenance and
''' makes sure a 請求temp folder exists beside the executable. It then turns command-line arguments
''' into PropRes flags and loads office, user and staff data and the service code table. Finally it
''' shows _fプログラム開始, whose Load handler starts Run. fc._Init must come first because later steps
''' read fc.aシステム関係.
''' </summary>
Module _プログラム開始

    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        'プロパティー関連
        fc._Init()

        Call DoMaintenance()
        起動時データパス = fc.aシステム関係.実行時のEXEパス & "\請求temp"
        If fc.fファイル関係.Isフォルダが存在(起動時データパス) = False Then
            System.IO.Directory.CreateDirectory(起動時データパス)
        End If
        伝送データパス = "C:\kaigo\kaigo_d\Datasend"
        '引数の検証
        Dim argStr As String
        ' Any argument at all marks the launch as IsFC起動, and this loop only ever sets flags to
        ' True.
        If My.Application.CommandLineArgs.Count >= 1 Then

            PropRes.IsFC起動 = True
            ' Each argument is tested against every keyword by substring, so one argument can
            ' raise several flags.
            For Each argStr In My.Application.CommandLineArgs

                If InStr(argStr, "証明様式７") > 0 Then
                    PropRes.Is様式七_証明書 = True
                End If
                If InStr(argStr, "証明様式２") > 0 Then
                    PropRes.Is様式二_証明書 = True
                End If
                If InStr(argStr, "証明様式３") > 0 Then
                    PropRes.Is様式三_証明書 = True
                End If
                If InStr(argStr, "証明様式４") > 0 Then
                    PropRes.Is様式四_証明書 = True
                End If
                If InStr(argStr, "証明様式６") > 0 Then
                    PropRes.Is様式六_証明書 = True
                End If
                If InStr(argStr, "証明様式８") > 0 Then
                    PropRes.Is様式八_証明書 = True
                End If
                If InStr(argStr, "証明様式９") > 0 Then
                    PropRes.Is様式九_証明書 = True
                End If
                If InStr(argStr, "体験版") > 0 Then
                    PropRes.Is体験版 = True
                End If
                If InStr(argStr, "国保") > 0 Then
                    PropRes.Is国保連請求 = True
                End If
                If InStr(argStr, "小規模") > 0 Then
                    PropRes.Is小規模請求 = True
                End If
                If InStr(argStr, "包括請求") > 0 Then
                    PropRes.Is包括請求 = True
                End If
                ' 地域包括版 sets Is包括請求 itself, because the text 地域包括版 does not contain 包括請求.
                If InStr(argStr, "地域包括版") > 0 Then
                    PropRes.Is地域包括支援版から起動 = True
                    PropRes.Is包括請求 = True
                End If

                If InStr(argStr, "様式印刷") > 0 Then
                    PropRes.Is起動時_様式印刷 = True
                End If

                If InStr(argStr, "一覧印刷") > 0 Then
                    PropRes.Is起動時_一覧印刷 = True
                End If

                ' Plain substring match, so any argument containing -2, such as -20, also sets
                ' this flag.
                If InStr(argStr, "-2") > 0 Then
                    PropRes.Is様式第一を印刷しない = True
                End If

            Next
        Else
            PropRes.IsFC起動 = False
        End If

        If PropRes.IsFC起動 = True Then

        Else

        End If


        FC事業所情報データ = New cFC事業所データ
        FC事業所情報データ.LoadData()

        FC利用者情報データ = New cFC利用者情報データ
        FC職員情報データ = New cFC職員情報データ
        FC利用者情報データ.Get主傷病From注意事項TBL()

        PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Call InitServiceCodeTable_V2()

        ' Blocks until the start form closes, and only then does 終了処理 run.
        Application.Run(My.Forms._fプログラム開始)
        fc.aシステム関係.終了処理()


    End Sub

End Module

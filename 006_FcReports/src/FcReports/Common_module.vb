' Shared printing definitions: an image holder, the enums that describe cell layout and print
' options, per-user preview settings kept in My.Settings, a single shared holder of print offsets
' and copy count, and font, date and database-type constants. c印刷_個人設定 reads and writes
' My.Settings directly and saves after every change, so it keeps no state of its own. c印刷_共通設定
' hands out one c印刷関連_定義 instance that all callers read and change.
Imports System.Runtime.InteropServices  'NetSystem(System.Runtime.InteropServices)
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.IO
Imports ActiveReports

Namespace FcReports
    ''' <summary>
    ''' Pairs an image with the caller's IsDispose禁止 flag; the constructor stores both as given and
    ''' does nothing else.
    ''' </summary>
    Public Class c印刷_Imageデータ
        Public ImageData As Image
        Public IsDispose禁止 As Boolean
        Public Sub New(img As Image, isDispose禁止 As Boolean)
            ImageData = img
            IsDispose禁止 = isDispose禁止
        End Sub
    End Class
    Public Class AR_en
        Public Enum DriveType
            Unknown
            NoRootDir
            Removable
            Fixed
            Remote
            CDROM
            RAMDisk
            DRIVE_NOT_READY
        End Enum

        Public Enum 印刷_セキュリティ考慮
            考慮しない
            一部虫食い
            全部墨塗り
        End Enum
        ''' <summary>
        ''' 縦 and A4_たて have the same value as たて, and Landscape the same as よこ, so comparisons
        ''' treat each alias exactly like its base member.
        ''' </summary>
        Public Enum 印刷_方向
            たて
            よこ
            縦 = たて
            A4_たて = たて
            Landscape = よこ
        End Enum
        Public Enum 印刷_枠指定
            あり
            なし
        End Enum
        Public Enum 印刷セル_コピー方向
            同位置
            右
            下
        End Enum
        Public Enum 印刷セル_テキスト印刷位置
            左寄せ
            センター
            右寄せ
            上寄せ
            下寄せ
        End Enum
        Public Enum 印刷セル_線色
            黒
            明るいグレー
            グレー
            暗いグレー
        End Enum
        Public Enum 定義_透明度
            不透明 = 255
            半透明 = 96
            かなり透明 = 48
        End Enum
        ''' <summary>
        ''' 指定なし is -1 and lies outside the 0-based run of the other members, so code that uses the
        ''' value as an index or offset must check for it first.
        ''' </summary>
        Public Enum 表示位置
            センタリング
            左寄せ
            右寄せ
            指定なし = -1
        End Enum

    End Class

    ''' <summary>
    ''' Each setter writes the value to My.Settings and saves at once, so a change persists without
    ''' a separate save call, but setting several values means several writes to the settings file.
    ''' </summary>
    Public Class c印刷_個人設定
        Public Shared Property 印刷_プレビュー倍率() As Single
            Get
                Return My.Settings.印刷_プレビュー倍率
            End Get
            Set(ByVal Value As Single)
                My.Settings.印刷_プレビュー倍率 = Value
                Save()
            End Set
        End Property

        Public Shared Property 印刷_プレビュー_複数_行() As Integer
            Get
                Return My.Settings.印刷_プレビュー_複数_行
            End Get
            Set(ByVal Value As Integer)
                My.Settings.印刷_プレビュー_複数_行 = Value
                Save()
            End Set
        End Property

        Public Shared Property 印刷_プレビュー_複数_列() As Integer
            Get
                Return My.Settings.印刷_プレビュー_複数_列
            End Get
            Set(ByVal Value As Integer)
                My.Settings.印刷_プレビュー_複数_列 = Value
                Save()
            End Set
        End Property

        Public Shared Property 印刷_プレビュー_連続ページ() As Boolean
            Get
                Return My.Settings.印刷_プレビュー_連続ページ
            End Get
            Set(ByVal Value As Boolean)
                My.Settings.印刷_プレビュー_連続ページ = Value
                Save()
            End Set
        End Property

        Public Shared Property 印刷_前回PDF格納フォルダ() As String
            Get
                Return My.Settings.印刷_前回PDF格納フォルダ
            End Get
            Set(ByVal Value As String)
                My.Settings.印刷_前回PDF格納フォルダ = Value
                Save()
            End Set
        End Property
        ''' <summary>
        ''' Path of the per-user config file for the PerUserRoamingAndLocal level, which is the file
        ''' My.Settings saves user-scoped values to.
        ''' </summary>
        Public Shared ReadOnly Property 参照先ファイル() As String
            Get
                Return System.Configuration.ConfigurationManager.OpenExeConfiguration( _
                            System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
            End Get
        End Property
        ''' <summary>
        ''' Calls Upgrade only when that file does not exist yet, so settings already stored for
        ''' this user are never overwritten.
        ''' </summary>
        Public Shared Sub 設定ファイルの存在確認()
            '設定ファイルが存在しない場合、デフォルト設定を再適用する
            If Not System.IO.File.Exists(参照先ファイル) Then
                My.Settings.Upgrade()
            End If
        End Sub

        ''' <summary>
        ''' Any exception from saving is caught and dropped, so a failed save leaves the value
        ''' changed in memory for this session only and the caller gets no sign of the failure.
        ''' </summary>
        Public Shared Sub Save()
            Try
                My.Settings.Save()
            Catch ex As Exception
                '■ ダイアログ
            End Try
        End Sub
    End Class
    ''' <summary>印刷に関する部長所シングルトン</summary>
    Public Class c印刷_共通設定
        ''' <summary>
        ''' Created eagerly; the getter below also rebuilds it if it was set to Nothing, so readers
        ''' never get Nothing back.
        ''' </summary>
        Private Shared m印刷関連_定義 As c印刷関連_定義 = New c印刷関連_定義()

        Public Shared Property 印刷関連_定義() As c印刷関連_定義
            Get
                If m印刷関連_定義 Is Nothing Then
                    m印刷関連_定義 = New c印刷関連_定義()
                End If
                Return m印刷関連_定義
            End Get
            Set(ByVal Value As c印刷関連_定義)
                m印刷関連_定義 = Value
            End Set
        End Property

    End Class
    Public Class c印刷関連_定義
        Public 印刷_A4よこ_左位置 As Integer = 0
        Public 印刷_A4よこ_上位置 As Integer = 0
        Public 印刷_A4たて_左位置 As Integer = 0
        Public 印刷_A4たて_上位置 As Integer = 0
        Public 印刷_A3よこ_左位置 As Integer = 0
        Public 印刷_A3よこ_上位置 As Integer = 0
        Public 印刷_A3たて_左位置 As Integer = 0
        Public 印刷_A3たて_上位置 As Integer = 0
        ''' <summary>
        ''' Raw stored value; read it through 印刷_部数, which replaces any value of 0 or less.
        ''' </summary>
        Private m印刷_部数 As Integer = 0
        ''' <summary>
        ''' Returns 1 unless the stored count is positive: set to 0 or -3, it reads back 1; set to
        ''' 2, it reads back 2.
        ''' </summary>
        Public Property 印刷_部数() As Integer
            Get
                If 0 < Me.m印刷_部数 Then
                    Return Me.m印刷_部数
                Else
                    Return 1
                End If
            End Get
            Set(value As Integer)
                Me.m印刷_部数 = value
            End Set
        End Property
        Public 印刷_IsA3 As Boolean = False
        Public 印刷_Is体験版 As Boolean = False

        Public 印刷_親Form As Form = Nothing

    End Class

    Module xConst
        Public Const FONT_GOTHIC As String = "ＭＳ ゴシック"
        Public Const FONT_pGOTHIC As String = "ＭＳ Ｐゴシック"
        Public Const FONT_MINCYO As String = "ＭＳ ゴシック"
        Public Const FONT_pMINCYO As String = "ＭＳ Ｐゴシック"

        Public Const FONT_TIMES_NEW As String = "Times New Roman"

        Public Const NULL_DATE_YEAR As Integer = 1899
        ''' <summary>
        ''' A time-only literal, so it equals the default Date value; the same literal is the
        ''' default for 印刷日付 in c印刷_Cell.CreateタイトルCell.
        ''' </summary>
        Public Const NULL_DATE As Date = #12:00:00 AM#
        Public Const MAX_DATE As Date = #12/31/2099#
        Public Const WEEK_DUMMY_YMD = "2099-01-01"               '週間スケジュール用の日付（個々にはマトリクスがひっつく)
        '
        ' DB 項目名 定義
        '
        Public Const DB_更新キー名 = "更新キー"
        '3vupd(2009/7/4).s
        Public Const DB_属性_文字 = "varchar"
        Public Const DB_属性_数値 = "int"
        Public Const DB_属性_日付 = "datetime"
        '3vupd(2009/7/4).e
        Public Const DB_属性_更新キー = "uniqueidentifier"          '3vins(2009//24)


    End Module

End Namespace

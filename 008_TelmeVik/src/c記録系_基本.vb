' Holds one row of the record tables as public fields, covering the columns that the various
' record tables use. IsUpdate marks rows for SaveInf to write. CompareTo orders rows either by
' date or by sequence number, depending on a global flag.
Option Strict On
Option Explicit On

Imports System
Imports fc.FcConvert
Public Class c記録系_基本
    Implements IComparable
    '表示連番
    Public 行番号 As Integer

    '表示番号
    Public _表示用番号 As Integer

    'シートで持つべきレコード
    Public レコード作成情報 As Date
    Public レコード更新情報 As Date
    Public レコード削除情報 As Date
    Public 更新ユーザー情報 As String

    Public データ種類 As String
    Public サービス名称 As String

    'レコード情報
    Public Seq番号 As Integer
    Public FK_利用者 As String

    Public 姓名 As String
    Public 更新キー As String
    Public 年月日 As Date


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '以下実際のレコード

    Public 分類 As String
    Public 報告者 As String
    Public 内容 As String

    Public 時刻 As Date
    Public 強調印字オプション As String
    Public 印刷オプション As String

    Public 場所 As String
    Public 写真バイナリキー As String
    Public 写真バイナリデータ As String
    Public 写真あり As String

    Public 情報公開 As String

    Public サービス種類 As String
    Public 表示区分 As String

    Public 表示色 As String

    '2008/12/13追加
    Public 区分 As String

    '2008/10/span追加
    Public 宛先_種類 As String
    Public 宛先_内容 As String
    Public 作成者 As String
    Public 表題 As String
    Public 送信先 As String

    '2009/12/02 FAX連絡カード(サービス計画)用
    Public 担当者1 As String
    Public 担当者2 As String
    Public TEL As String
    Public FAX As String
    Public 送信枚数 As String
    '2010/6/18
    Public IsUpdate As Boolean = False
    ''' <summary>
    ''' Every branch orders ascending. When the global sort flag is off, rows compare by date; when
    ''' it is on, they compare by Seq番号 alone.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        If Not TypeOf o Is c記録系_基本 Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If
        Dim other As c記録系_基本 = CType(o, c記録系_基本)
        'WG305 変更  ここまで　↑
        If mBrivariaModule.m記録系_番号ソートフラグ = False Then
            Dim dA As Date
            Dim dB As Date
            ' The FAX and contact-sheet tabs compare by last-update time, but only when the
            ' display-order setting is 更新日降順. Every other case compares by the row's date combined
            ' with its time.
            If (Run.MajorNo = en.タブボタン_番号.日常業務 Or Run.MajorNo = en.タブボタン_番号.フロント業務) And _
                (Run.MinorNo = en.タブシート_番号.日常業務_連絡票 Or Run.MinorNo = en.タブシート_番号.日常業務_提供_連絡票 Or Run.MinorNo = en.タブシート_番号.フロント業務_FAX連絡票) And PropIni.FAX連絡票_表示順 = "更新日降順" Then
                dA = レコード更新情報
                dB = other.レコード更新情報
            Else
                ' The joined date and time text is parsed by CDate, which throws if either part
                ' does not form a valid date.
                dA = CDate(fc.d日付関係.西暦YMD(年月日) & " " & fc.d日付関係.時間HM(時刻, False))
                dB = CDate(fc.d日付関係.西暦YMD(other.年月日) & " " & fc.d日付関係.時間HM(other.時刻, False))
            End If

            ' Rows at the same moment fall back to their creation time, so the order among them
            ' stays stable across sorts.
            If dA = dB Then
                dA = レコード作成情報
                dB = other.レコード作成情報
            End If
            'WG305 変更  ここから　↓
            If dA < dB Then
                Return -1
            ElseIf dA > dB Then
                Return 1
            Else
                Return 0
            End If
        Else
            Dim nA As Integer = Seq番号
            Dim nB As Integer = other.Seq番号
            If nA < nB Then
                Return -1
            ElseIf nA > nB Then
                Return 1
            Else
                Return 0
            End If
        End If
    End Function
End Class

' Holds one month's billing record for a plan or actual-service record and writes it to the
' database through reflection over its public fields. Make日割1_3 works out up to three day ranges
' for one service kind: it seeds them from the insurance certificate's mid-month change days
' (ini日割情報) when no monthly row carries a range, merges the rows' own ranges in date order
' (set日割情報), stores the result in that kind's fields, and then tags each row with the range that
' fits its service date. SaveData_Ado should run after those fields are final, because it copies
' every public field before adding the plan or actual key columns. Shared helpers find records for
' combo selections, build combo rows and flag days with more than two nursing visits.
Partial Public Class c請求_月単位情報
#Region "リスト型 public フィールド定義"
  '   特に、データ更新系のジェネリック処理をやりやすくしている
  '   Publicにすることで、 mClassPool.GetFieldListを使ってフィールド一覧を取得して
  '   次のようにループ処理をできるようにしている
  ' 例：
  '    Dim mPublicFieldList() As Reflection.FieldInfo
  '    mPublicFieldList = mClassPool.GetClassPool(MyBase.GetType())

#Region " フィールド一覧　ジェネリック用     "
  '--------------------------  マクロにつくらせたジェネリック ---------------------------------
  'ファイルの精査、日割２種した。 H18.8.7

  Public 更新キー As String   '主キーに使う
  Public 最終確定日時 As DateTime    'この日時で、スナップショットが作られる。

  ''' <summary>
  ''' SaveData_Ado overwrites this with an empty string unless the plan state is 試算.
  ''' </summary>
  Public 試算時の指定_要介護度 As String

  ''' <summary>
  ''' Each kind's group holds up to three day-of-month ranges in date order, written by Make日割1_3,
  ''' which also sets 日割有無 to True; slots 2 and 3 hold Integer.MinValue when unused.
  ''' </summary>
  Public 対象_61_給付単位_日割有無 As Boolean
  Public 対象_61_給付単位_日割1_開始日 As Integer
  Public 対象_61_給付単位_日割1_終了日 As Integer
  Public 対象_61_給付単位_日割2_開始日 As Integer
  Public 対象_61_給付単位_日割2_終了日 As Integer
  Public 対象_61_給付単位_日割3_開始日 As Integer
  Public 対象_61_給付単位_日割3_終了日 As Integer

  Public 対象_65_給付単位_日割有無 As Boolean
  Public 対象_65_給付単位_日割1_開始日 As Integer
  Public 対象_65_給付単位_日割1_終了日 As Integer
  Public 対象_65_給付単位_日割2_開始日 As Integer
  Public 対象_65_給付単位_日割2_終了日 As Integer
  Public 対象_65_給付単位_日割3_開始日 As Integer
  Public 対象_65_給付単位_日割3_終了日 As Integer

  Public 対象_66_給付単位_日割有無 As Boolean
  Public 対象_66_給付単位_日割1_開始日 As Integer
  Public 対象_66_給付単位_日割1_終了日 As Integer
  Public 対象_66_給付単位_日割2_開始日 As Integer
  Public 対象_66_給付単位_日割2_終了日 As Integer
  Public 対象_66_給付単位_日割3_開始日 As Integer
  Public 対象_66_給付単位_日割3_終了日 As Integer

  Public 対象_71_給付単位_日割有無 As Boolean
  Public 対象_71_給付単位_日割1_開始日 As Integer
  Public 対象_71_給付単位_日割1_終了日 As Integer
  Public 対象_71_給付単位_日割2_開始日 As Integer
  Public 対象_71_給付単位_日割2_終了日 As Integer
  Public 対象_71_給付単位_日割3_開始日 As Integer
  Public 対象_71_給付単位_日割3_終了日 As Integer

  Public 対象_73_給付単位_日割有無 As Boolean
  Public 対象_73_給付単位_日割1_開始日 As Integer
  Public 対象_73_給付単位_日割1_終了日 As Integer
  Public 対象_73_給付単位_日割2_開始日 As Integer
  Public 対象_73_給付単位_日割2_終了日 As Integer
  Public 対象_73_給付単位_日割3_開始日 As Integer
  Public 対象_73_給付単位_日割3_終了日 As Integer

  Public 対象_75_給付単位_日割有無 As Boolean
  Public 対象_75_給付単位_日割1_開始日 As Integer
  Public 対象_75_給付単位_日割1_終了日 As Integer
  Public 対象_75_給付単位_日割2_開始日 As Integer
  Public 対象_75_給付単位_日割2_終了日 As Integer
  Public 対象_75_給付単位_日割3_開始日 As Integer
  Public 対象_75_給付単位_日割3_終了日 As Integer

  Public 対象_76_給付単位_日割有無 As Boolean
  Public 対象_76_給付単位_日割1_開始日 As Integer
  Public 対象_76_給付単位_日割1_終了日 As Integer
  Public 対象_76_給付単位_日割2_開始日 As Integer
  Public 対象_76_給付単位_日割2_終了日 As Integer
  Public 対象_76_給付単位_日割3_開始日 As Integer
  Public 対象_76_給付単位_日割3_終了日 As Integer

  ''' <summary>
  ''' For kind 77, Make日割1_3 reads the previous values of these slots before overwriting them, so
  ''' that a range keeps the slot it had before.
  ''' </summary>
  Public 対象_77_給付単位_日割有無 As Boolean
  Public 対象_77_給付単位_日割1_開始日 As Integer
  Public 対象_77_給付単位_日割1_終了日 As Integer
  Public 対象_77_給付単位_日割2_開始日 As Integer
  Public 対象_77_給付単位_日割2_終了日 As Integer
  Public 対象_77_給付単位_日割3_開始日 As Integer
  Public 対象_77_給付単位_日割3_終了日 As Integer

#End Region
#End Region

#Region "public"
  Public Sub Make日割1_3(ByVal iSyurui As Integer, ByVal i利用者情報 As c請求_利用者情報, ByRef io月間DBリスト As List(Of c月間DB_データ))
    ' Any other kind leaves every field and row untouched.
    If 61 <> iSyurui AndAlso 65 <> iSyurui AndAlso 66 <> iSyurui AndAlso 71 <> iSyurui AndAlso 73 <> iSyurui AndAlso 75 <> iSyurui AndAlso 77 <> iSyurui Then Exit Sub '本当は75んへんは不要

    ' 99 marks an empty slot; it is larger than any day of the month, so set日割情報 places real
    ' ranges before empty slots.
    Const NONE As Integer = 99

    Dim w日割1_開始日 As Integer = NONE
    Dim w日割1_終了日 As Integer = NONE
    Dim w日割2_開始日 As Integer = NONE
    Dim w日割2_終了日 As Integer = NONE
    Dim w日割3_開始日 As Integer = NONE
    Dim w日割3_終了日 As Integer = NONE

    '  日割の並び替え順  →  1.月途中で日割した場合の、 月初に近い方の日付　2.月途中で日割した場合の後の方の日付　3.日割についているサービスの開始日

    Dim wBool As Boolean = True
    For Each w月間DB_データ As c月間DB_データ In io月間DBリスト
      ' A single row with both a start day and an end day above zero is enough to skip the
      ' certificate-based defaults.
      If 0 < mAdo.Null2Int(w月間DB_データ.対象_XX_日割開始日) AndAlso _
         0 < mAdo.Null2Int(w月間DB_データ.対象_XX_日割終了日) Then
        wBool = False
        Exit For
      End If
    Next

    '    日にち が入っていなかったら、
    If wBool Then
      '   保険証の日付から、適切な値を求める。
      ini日割情報(i利用者情報, w日割1_開始日, w日割1_終了日, w日割2_開始日, w日割2_終了日, w日割3_開始日, w日割3_終了日)
    End If

    '    個別の指定があったら、さらに設定する。
    For Each w月間DB_データ As c月間DB_データ In io月間DBリスト
      ' Only rows of the requested kind contribute ranges.
      If iSyurui <> fc.ToInt(w月間DB_データ.対象_サービス種類, False) Then
        Continue For
      End If

      ' For kind 71, a row contributes only if it is a basic night visit or its 介護費区分 is 2.
      If 71 = iSyurui AndAlso _
         Not w月間DB_データ.Is夜間訪問_基本 AndAlso _
         2 <> fc.ToInt(w月間DB_データ.対象_71_夜間訪問_介護費区分, False) Then
        Continue For
      End If

      set日割情報(w月間DB_データ.対象_XX_日割開始日, w月間DB_データ.対象_XX_日割終了日, w日割1_開始日, w日割1_終了日, w日割2_開始日, w日割2_終了日, w日割3_開始日, w日割3_終了日)
    Next

    ' Empty slots 2 and 3 are stored as Integer.MinValue rather than the internal 99; slot 1 is
    ' not converted.
    If w日割2_開始日 = NONE Then
      w日割2_開始日 = Integer.MinValue
      w日割2_終了日 = Integer.MinValue
    End If
    If w日割3_開始日 = NONE Then
      w日割3_開始日 = Integer.MinValue
      w日割3_終了日 = Integer.MinValue
    End If

    Select Case iSyurui
      Case 61
        対象_61_給付単位_日割有無 = True
        対象_61_給付単位_日割1_開始日 = w日割1_開始日
        対象_61_給付単位_日割1_終了日 = w日割1_終了日
        対象_61_給付単位_日割2_開始日 = w日割2_開始日
        対象_61_給付単位_日割2_終了日 = w日割2_終了日
        対象_61_給付単位_日割3_開始日 = w日割3_開始日
        対象_61_給付単位_日割3_終了日 = w日割3_終了日
      Case 65
        対象_65_給付単位_日割有無 = True
        対象_65_給付単位_日割1_開始日 = w日割1_開始日
        対象_65_給付単位_日割1_終了日 = w日割1_終了日
        対象_65_給付単位_日割2_開始日 = w日割2_開始日
        対象_65_給付単位_日割2_終了日 = w日割2_終了日
        対象_65_給付単位_日割3_開始日 = w日割3_開始日
        対象_65_給付単位_日割3_終了日 = w日割3_終了日
      Case 66
        対象_66_給付単位_日割有無 = True
        対象_66_給付単位_日割1_開始日 = w日割1_開始日
        対象_66_給付単位_日割1_終了日 = w日割1_終了日
        対象_66_給付単位_日割2_開始日 = w日割2_開始日
        対象_66_給付単位_日割2_終了日 = w日割2_終了日
        対象_66_給付単位_日割3_開始日 = w日割3_開始日
        対象_66_給付単位_日割3_終了日 = w日割3_終了日

      Case 71
        対象_71_給付単位_日割有無 = True
        対象_71_給付単位_日割1_開始日 = w日割1_開始日
        対象_71_給付単位_日割1_終了日 = w日割1_終了日
        対象_71_給付単位_日割2_開始日 = w日割2_開始日
        対象_71_給付単位_日割2_終了日 = w日割2_終了日
        対象_71_給付単位_日割3_開始日 = w日割3_開始日
        対象_71_給付単位_日割3_終了日 = w日割3_終了日
      Case 73
        対象_73_給付単位_日割有無 = True
        対象_73_給付単位_日割1_開始日 = w日割1_開始日
        対象_73_給付単位_日割1_終了日 = w日割1_終了日
        対象_73_給付単位_日割2_開始日 = w日割2_開始日
        対象_73_給付単位_日割2_終了日 = w日割2_終了日
        対象_73_給付単位_日割3_開始日 = w日割3_開始日
        対象_73_給付単位_日割3_終了日 = w日割3_終了日
      Case 75
        対象_75_給付単位_日割有無 = True
        対象_75_給付単位_日割1_開始日 = w日割1_開始日
        対象_75_給付単位_日割1_終了日 = w日割1_終了日
        対象_75_給付単位_日割2_開始日 = w日割2_開始日
        対象_75_給付単位_日割2_終了日 = w日割2_終了日
        対象_75_給付単位_日割3_開始日 = w日割3_開始日
        対象_75_給付単位_日割3_終了日 = w日割3_終了日
      Case 76
        対象_76_給付単位_日割有無 = True
        対象_76_給付単位_日割1_開始日 = w日割1_開始日
        対象_76_給付単位_日割1_終了日 = w日割1_終了日
        対象_76_給付単位_日割2_開始日 = w日割2_開始日
        対象_76_給付単位_日割2_終了日 = w日割2_終了日
        対象_76_給付単位_日割3_開始日 = w日割3_開始日
        対象_76_給付単位_日割3_終了日 = w日割3_終了日
      Case 77
        対象_77_給付単位_日割有無 = True
        '  並び替えするルールを、この関数のコメントに書いておいた。
        If 0 <= 対象_77_給付単位_日割1_開始日 Then
          If 対象_77_給付単位_日割1_開始日 = w日割2_開始日 Then
            Dim tmp開始日 As Integer = w日割1_開始日
            Dim tmp終了日 As Integer = w日割1_終了日
            w日割1_開始日 = w日割2_開始日
            w日割1_終了日 = w日割2_終了日
            w日割2_開始日 = tmp開始日
            w日割2_終了日 = tmp終了日
          ElseIf 対象_77_給付単位_日割1_開始日 = w日割3_開始日 Then
            Dim tmp開始日 As Integer = w日割1_開始日
            Dim tmp終了日 As Integer = w日割1_終了日
            w日割1_開始日 = w日割3_開始日
            w日割1_終了日 = w日割3_終了日
            w日割3_開始日 = tmp開始日
            w日割3_終了日 = tmp終了日
          End If
        End If
        ' Same restoring step for the stored slot 2; it runs after the slot 1 step and can undo a
        ' swap made there.
        If 0 <= 対象_77_給付単位_日割2_開始日 Then
          If 対象_77_給付単位_日割2_開始日 = w日割1_開始日 Then
            Dim tmp開始日 As Integer = w日割2_開始日
            Dim tmp終了日 As Integer = w日割2_終了日
            w日割2_開始日 = w日割1_開始日
            w日割2_終了日 = w日割1_終了日
            w日割1_開始日 = tmp開始日
            w日割1_終了日 = tmp終了日
          ElseIf 対象_77_給付単位_日割2_開始日 = w日割3_開始日 Then
            Dim tmp開始日 As Integer = w日割2_開始日
            Dim tmp終了日 As Integer = w日割2_終了日
            w日割2_開始日 = w日割3_開始日
            w日割2_終了日 = w日割3_終了日
            w日割3_開始日 = tmp開始日
            w日割3_終了日 = tmp終了日
          End If
        End If
        ' Same restoring step for the stored slot 3.
        If 0 <= 対象_77_給付単位_日割3_開始日 Then
          If 対象_77_給付単位_日割3_開始日 = w日割1_開始日 Then
            Dim tmp開始日 As Integer = w日割3_開始日
            Dim tmp終了日 As Integer = w日割3_終了日
            w日割3_開始日 = w日割1_開始日
            w日割3_終了日 = w日割1_終了日
            w日割1_開始日 = tmp開始日
            w日割1_終了日 = tmp終了日
          ElseIf 対象_77_給付単位_日割3_開始日 = w日割2_開始日 Then
            Dim tmp開始日 As Integer = w日割3_開始日
            Dim tmp終了日 As Integer = w日割3_終了日
            w日割3_開始日 = w日割2_開始日
            w日割3_終了日 = w日割2_終了日
            w日割2_開始日 = tmp開始日
            w日割2_終了日 = tmp終了日
          End If
        End If
        対象_77_給付単位_日割1_開始日 = w日割1_開始日
        対象_77_給付単位_日割1_終了日 = w日割1_終了日
        対象_77_給付単位_日割2_開始日 = w日割2_開始日
        対象_77_給付単位_日割2_終了日 = w日割2_終了日
        対象_77_給付単位_日割3_開始日 = w日割3_開始日
        対象_77_給付単位_日割3_終了日 = w日割3_終了日
    End Select

    '    日にち が入っていなかったら振り分けを行う。
    For Each w月間DB_データ As c月間DB_データ In io月間DBリスト
      With w月間DB_データ
        If iSyurui <> fc.ToInt(.対象_サービス種類, False) Then
          Continue For
        End If

        ' A row keeps its range only when the range equals a slot exactly and its service day lies
        ' inside that slot.
        Dim isNeed振り分け As Boolean = True

        Dim iサービス開始日 As Integer = fc.d日付関係.日付D_Int(.サービス開始日時)
        If .対象_XX_日割開始日 = w日割1_開始日 AndAlso _
           .対象_XX_日割終了日 = w日割1_終了日 AndAlso _
           w日割1_開始日 <= iサービス開始日 AndAlso _
           iサービス開始日 <= w日割1_終了日 Then
          isNeed振り分け = False
        ElseIf .対象_XX_日割開始日 = w日割2_開始日 AndAlso _
               .対象_XX_日割終了日 = w日割2_終了日 AndAlso _
               w日割2_開始日 <= iサービス開始日 AndAlso _
               iサービス開始日 <= w日割2_終了日 Then
          isNeed振り分け = False
        ElseIf .対象_XX_日割開始日 = w日割3_開始日 AndAlso _
               .対象_XX_日割終了日 = w日割3_終了日 AndAlso _
               w日割3_開始日 <= iサービス開始日 AndAlso _
               iサービス開始日 <= w日割3_終了日 Then
          isNeed振り分け = False
        End If

        If isNeed振り分け Then
          ' The slot containing the service day is tried from slot 3 down to slot 1. If no slot
          ' contains it, the row gets the later of slots 3 and 2 that ended before that day, and
          ' otherwise slot 1.
          If 0 <> mAdo.Null2Int(w日割3_開始日) AndAlso w日割3_開始日 <= fc.d日付関係.日付D_Int(.サービス開始日時) AndAlso fc.d日付関係.日付D_Int(.サービス開始日時) <= w日割3_終了日 Then
            .対象_XX_日割開始日 = w日割3_開始日
            .対象_XX_日割終了日 = w日割3_終了日
          ElseIf 0 <> mAdo.Null2Int(w日割2_開始日) AndAlso w日割2_開始日 <= fc.d日付関係.日付D_Int(.サービス開始日時) AndAlso fc.d日付関係.日付D_Int(.サービス開始日時) <= w日割2_終了日 Then
            .対象_XX_日割開始日 = w日割2_開始日
            .対象_XX_日割終了日 = w日割2_終了日
          ElseIf 0 <> mAdo.Null2Int(w日割1_開始日) AndAlso w日割1_開始日 <= fc.d日付関係.日付D_Int(.サービス開始日時) AndAlso fc.d日付関係.日付D_Int(.サービス開始日時) <= w日割1_終了日 Then
            .対象_XX_日割開始日 = w日割1_開始日
            .対象_XX_日割終了日 = w日割1_終了日
          Else
            If 0 <> mAdo.Null2Int(w日割3_終了日) AndAlso w日割3_終了日 < iサービス開始日 Then
              .対象_XX_日割開始日 = w日割3_開始日
              .対象_XX_日割終了日 = w日割3_終了日
            ElseIf 0 <> mAdo.Null2Int(w日割2_終了日) AndAlso w日割2_終了日 < iサービス開始日 Then
              .対象_XX_日割開始日 = w日割2_開始日
              .対象_XX_日割終了日 = w日割2_終了日
            Else
              .対象_XX_日割開始日 = w日割1_開始日
              .対象_XX_日割終了日 = w日割1_終了日
            End If
          End If
        End If
      End With
    Next
  End Sub
#End Region
#Region " private "
  ''' <summary>
  ''' With two mid-month changes at days 10 and 20 in a 30-day month, this gives 1–9, 10–19 and
  ''' 20–30. With one change at day 15 it gives 1–14 and 15–30 and leaves slot 3 as passed in. With
  ''' no change after day 1 all slots stay as passed in.
  ''' </summary>
  Private Sub ini日割情報(ByVal i利用者情報 As c請求_利用者情報, ByRef o日割1_開始日 As Integer, ByRef o日割1_終了日 As Integer, ByRef o日割2_開始日 As Integer, ByRef o日割2_終了日 As Integer, ByRef o日割3_開始日 As Integer, ByRef o日割3_終了日 As Integer)
    With i利用者情報
      If 1 < .保険証情報.月途中_変更日_2回以上のときの月初に近い日 Then
        o日割1_開始日 = 1
        o日割1_終了日 = .保険証情報.月途中_変更日_2回以上のときの月初に近い日 - 1
        o日割2_開始日 = .保険証情報.月途中_変更日_2回以上のときの月初に近い日
        o日割2_終了日 = .保険証情報.月途中_変更日 - 1
        o日割3_開始日 = .保険証情報.月途中_変更日
        o日割3_終了日 = fc.d日付関係.日付D_Int(.請求年月_月末)
      ElseIf 1 < .保険証情報.月途中_変更日 Then
        o日割1_開始日 = 1
        o日割1_終了日 = .保険証情報.月途中_変更日 - 1
        o日割2_開始日 = .保険証情報.月途中_変更日
        o日割2_終了日 = fc.d日付関係.日付D_Int(.請求年月_月末)
      End If
    End With
  End Sub

  ''' <summary>
  ''' Merges one row's range into the three ordered slots. Zero days, exact duplicates and ranges
  ''' lying inside an existing slot are ignored.
  ''' </summary>
  Private Sub set日割情報(ByVal i開始日 As Integer, ByVal i終了日 As Integer, ByRef o日割1_開始日 As Integer, ByRef o日割1_終了日 As Integer, ByRef o日割2_開始日 As Integer, ByRef o日割2_終了日 As Integer, ByRef o日割3_開始日 As Integer, ByRef o日割3_終了日 As Integer)
    If 0 = i開始日 OrElse 0 = i終了日 Then Exit Sub
    If i開始日 = o日割1_開始日 AndAlso i終了日 = o日割1_終了日 Then Exit Sub
    If i開始日 = o日割2_開始日 AndAlso i終了日 = o日割2_終了日 Then Exit Sub
    If i開始日 = o日割3_開始日 AndAlso i終了日 = o日割3_終了日 Then Exit Sub
    If o日割1_開始日 <= i開始日 AndAlso i終了日 <= o日割1_終了日 Then Exit Sub
    If o日割2_開始日 <= i開始日 AndAlso i終了日 <= o日割2_終了日 Then Exit Sub
    If o日割3_開始日 <= i開始日 AndAlso i終了日 <= o日割3_終了日 Then Exit Sub

    ' A range ending before slot 1 starts is placed first: slots shift down one place and the old
    ' slot 3 is dropped. Starting from all 99, input 1–14 goes to slot 1. Input 15–30 then ends
    ' before slot 2's 99 and starts after slot 1's end of 14, so it becomes slot 2.
    If i終了日 < o日割1_開始日 Then
      '   前に入れる
      o日割3_開始日 = o日割2_開始日
      o日割3_終了日 = o日割2_終了日

      o日割2_開始日 = o日割1_開始日
      o日割2_終了日 = o日割1_終了日

      o日割1_開始日 = i開始日
      o日割1_終了日 = i終了日
    ElseIf i終了日 < o日割2_開始日 Then
      ' If the range overlaps slot 1 without fitting inside it, it replaces slot 1 rather than
      ' being inserted.
      If o日割1_終了日 < i開始日 Then
        o日割3_開始日 = o日割2_開始日
        o日割3_終了日 = o日割2_終了日

        o日割2_開始日 = i開始日
        o日割2_終了日 = i終了日
      Else
        o日割1_開始日 = i開始日
        o日割1_終了日 = i終了日
      End If
    Else
      '   後に入れる
      If i終了日 < o日割3_開始日 Then
        If o日割2_終了日 < i開始日 Then
          o日割3_開始日 = i開始日
          o日割3_終了日 = i終了日
        Else
          o日割2_開始日 = i開始日
          o日割2_終了日 = i終了日
        End If
      Else
        '    o日割3_終了日 < i終了日
        o日割3_開始日 = i開始日
        o日割3_終了日 = i終了日
      End If
    End If
  End Sub

  Public Function SaveData_Ado(ByVal adoObj As cAdo, ByVal type As en.プランまたは実績) As Boolean

    Dim myType As Type = Me.GetType
    ' The reflected field list is built on the first call and reused after that.
    If UBound(mPublicFieldList) < 0 Then
      mPublicFieldList = mClassPool.GetClassPool(myType)
    End If

    Dim wFieldInfo As System.Reflection.FieldInfo
    Dim w項目名 As String
    ' Names are converted to column names; only String, Int32, DateTime and Boolean fields are
    ' written, and fields of any other type are skipped.
    For Each wFieldInfo In mPublicFieldList
      w項目名 = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, wFieldInfo.Name)
      If wFieldInfo.FieldType.Name = "String" Then
        adoObj.SetString(w項目名, CType(wFieldInfo.GetValue(Me), String))
      ElseIf wFieldInfo.FieldType.Name = "Int32" Then
        adoObj.SetInt(w項目名, CType(wFieldInfo.GetValue(Me), Integer))
      ElseIf wFieldInfo.FieldType.Name = "DateTime" Then
        adoObj.SetDate(w項目名, CType(wFieldInfo.GetValue(Me), Date))
      ElseIf wFieldInfo.FieldType.Name = "Boolean" Then
        adoObj.SetBoolean(w項目名, CType(wFieldInfo.GetValue(Me), Boolean))
      End If
    Next

    With adoObj
      ' The plan and actual branches write different key and state columns from the same XX_
      ' values.
      If type = en.プランまたは実績.プラン Then
        .SetString("PK_プラン_メイン", PK_XXメイン)
        .SetInt("ケアプラン_対象年月", XX_対象年月)
        .SetString("ケアプラン_状態", XX_状態)
        ' When the state is 確定, today's date replaces whatever 最終確定日時 was copied above. An empty
        ' state is saved as 暫定.
        If "確定" = XX_状態 Then
          .SetDate("最終確定日時", fc.d日付関係.当日())
        ElseIf "" = XX_状態 Then
          .SetString("ケアプラン_状態", "暫定")
        End If
        If "試算" <> XX_状態 Then
          .SetString("試算時の指定_要介護度", "")
        End If
      Else
        .SetString("PK_実績_メイン", PK_XXメイン)
        .SetInt("実績_対象年月", XX_対象年月)
        .SetString("実績_状態", XX_状態)
      End If
      .Update()
    End With

    ' Returns True whenever it gets this far; exceptions from the update are not caught here.
    Return True
  End Function

  ''' <summary>
  ''' An empty key returns Nothing without searching; otherwise the first record with an equal 更新キー
  ''' is returned.
  ''' </summary>
  Public Shared Function Find(ByVal inList As List(Of c請求_月単位情報), ByVal i更新キー As String) As c請求_月単位情報
    If i更新キー = "" Then
      Return Nothing
    End If
    '-----------------------------
    Dim w月単位情報 As c請求_月単位情報
    For Each w月単位情報 In inList
      If w月単位情報.更新キー = i更新キー Then
        Return w月単位情報
      End If
    Next
    Return Nothing
  End Function
  '  コンボボックスで指定した年月と状態が一致する [月単位情報]を返す。
  Public Shared Function Find(ByVal inList As List(Of c請求_月単位情報), ByVal i対象年月日 As DateTime, ByVal iプラン_状態 As en.プラン_状態) As c請求_月単位情報
    Dim w月単位情報 As c請求_月単位情報
    For Each w月単位情報 In inList
      With w月単位情報
        ' The year-month is compared as the integer from 西暦YM_Int. 試算 matches only records in
        ' state 試算. 暫定または確定 matches any other state, including an empty one. The first match wins.
        If .XX_対象年月 = fc.d日付関係.西暦YM_Int(i対象年月日) Then
          If iプラン_状態 = en.プラン_状態.試算 AndAlso .XX_状態 = "試算" Then
            Return w月単位情報
          ElseIf iプラン_状態 = en.プラン_状態.暫定または確定 AndAlso .XX_状態 <> "試算" Then
            Return w月単位情報
          End If
        End If
      End With
    Next
    Return Nothing
  End Function
  '  コンボボックスで指定した年月と状態が一致する [月単位情報]を返す。
  Public Shared Function Find(ByVal inList() As c請求_月単位情報, ByVal i対象年月日 As DateTime, ByVal iプラン_状態 As en.プラン_状態) As c請求_月単位情報
    Dim w月単位情報 As c請求_月単位情報
    For Each w月単位情報 In inList
      With w月単位情報
        ' Array version of the same search, with the same matching rules.
        If .XX_対象年月 = fc.d日付関係.西暦YM_Int(i対象年月日) Then
          If iプラン_状態 = en.プラン_状態.試算 AndAlso .XX_状態 = "試算" Then
            Return w月単位情報
          ElseIf iプラン_状態 = en.プラン_状態.暫定または確定 AndAlso .XX_状態 <> "試算" Then
            Return w月単位情報
          End If
        End If
      End With
    Next
    Return Nothing
  End Function

  Public Function MakeCombo行情報() As cComboData
    Dim w表示文字列 As String
    ' The state is padded so the labels line up: 確定 follows three spaces, other states five, and
    ' an empty state shows (なし).
    w表示文字列 = "   "
    If XX_状態 = "確定" Then
      w表示文字列 &= XX_状態
    ElseIf XX_状態 <> "" Then
      w表示文字列 &= "  " & XX_状態
    Else
      w表示文字列 &= "    (なし)"
    End If

    ' The combo value is 更新キー, so the selected row can be resolved with Find by key.
    Return New cComboData(fc.d日付関係.和暦YM(XX_対象年月_Date, False) & w表示文字列, 更新キー)
  End Function

  Public Function Add試算データInList(ByRef inList As c請求_月単位情報()) As c請求_月単位情報()
    ' The VB upper bound makes room for inList.Length + 2 entries, and slots that are not filled
    ' stay Nothing. For example, [April, May] with Me in May gives [April, May, Me, Nothing].
    Dim outList(inList.Length + 1) As c請求_月単位情報

    Dim j As Integer = 0
    Dim w月単位情報 As c請求_月単位情報
    For Each w月単位情報 In inList
      With w月単位情報
        outList(j) = w月単位情報
        j += 1
        ' Me is inserted right after each entry for the same target month as itself.
        If .XX_対象年月 = XX_対象年月 Then
          outList(j) = Me
          j += 1
        End If
      End With
    Next
    Return outList
  End Function
  '  加算減算の省略なしの文字列を返す
  Public Shared Sub Make加算減算_文字列(ByVal i初回加算 As String, ByVal i運営基準減算 As String, ByRef o結果文字列 As String, ByRef o表示色 As System.Drawing.Color)
    o結果文字列 = "なし"
    o表示色 = Color.Black
    Dim w適応中加算減算等の状況 As String = ""
    ' When both codes are blank or start with 1, the result stays なし in black.
    If "" = i初回加算 OrElse _
       "1" = Mid(i初回加算, 1, 1) Then
      If "" = i運営基準減算 OrElse _
         "1" = Mid(i運営基準減算, 1, 1) Then
        Exit Sub '      完全になしだったら、何もしない
      End If
    End If
    ' A 初回加算 code of 2 or 3 takes precedence over 運営基準減算. Additions are shown in blue and
    ' reductions in dark red; for example, 初回 "" with 減算 "2" gives 運営基準減算Ⅰ.
    If "2" = Mid(i初回加算, 1, 1) Then
      o結果文字列 = "初回加算Ⅰ"
      o表示色 = Color.Blue
    ElseIf "3" = Mid(i初回加算, 1, 1) Then
      o結果文字列 = "初回加算Ⅱ"
      o表示色 = Color.Blue
    ElseIf "2" = Mid(i運営基準減算, 1, 1) Then
      o結果文字列 = "運営基準減算Ⅰ"
      o表示色 = Color.FromArgb(192, 0, 0)
    ElseIf "3" = Mid(i運営基準減算, 1, 1) Then
      o結果文字列 = "運営基準減算Ⅱ"
      o表示色 = Color.FromArgb(192, 0, 0)
    Else
    End If
  End Sub

  '   2超かどうかを判定する
  Public Shared Sub s_Set訪問看護_２回超スケジュール(ByVal io月間DBスケジュール_リスト As List(Of c月間DB_データ))
    Const MAX_DAY As Integer = 31
    Dim ary判定リスト() As List(Of c月間DB_データ) = Nothing
    ' Slots 0 to 31 are allocated and the days of the month index them directly, so slot 0 is
    ' never used.
    ReDim ary判定リスト(MAX_DAY)  '1から始まってMAX_DAYで終わる。

    For Each wDBスケジュール As c月間DB_データ In io月間DBスケジュール_リスト
      With wDBスケジュール
        ' Only kinds 13 and 63 with 資格者区分 2 are counted; every other row is left unflagged.
        If 13 = .Intサービス種類 OrElse 63 = .Intサービス種類 Then
          If 2 = fc.ToInt(.対象_13_資格者区分, False) Then '訪問看護「看護職員、准看護師」
          Else
            Continue For
          End If
          Dim i日付 As Integer = fc.d日付関係.日付D_Int(.サービス開始日時)
          If ary判定リスト(i日付) Is Nothing Then
            ary判定リスト(i日付) = New List(Of c月間DB_データ)()
            ary判定リスト(i日付).Add(wDBスケジュール)
            Continue For
          End If
          '--------------------------
          Dim w対象前after As New cFor(Of c月間DB_データ)(ary判定リスト(i日付), cFor(Of c月間DB_データ).en処理順.先頭から)
          Dim w挿入済 As Boolean = False
          For Each wDBスケジュール2 As c月間DB_データ In w対象前after
            If .サービス開始日時 < wDBスケジュール2.サービス開始日時 Then
              ary判定リスト(i日付).Insert(w対象前after._pInt処理中Index, wDBスケジュール)
              w挿入済 = True
              Exit For
            End If
          Next
          If Not w挿入済 Then
            ary判定リスト(i日付).Add(wDBスケジュール)
          End If
        End If
      End With
    Next
    For i日付 As Integer = 1 To MAX_DAY
      If Not ary判定リスト(i日付) Is Nothing Then
        For i2 As Integer = 0 To ary判定リスト(i日付).Count - 1
          If Not ary判定リスト(i日付)(i2) Is Nothing Then
            '2超スケジュールかどうかをsetする
            Dim bln定時巡回サービス時間帯 As Boolean = 2 < ary判定リスト(i日付).Count
            If 2 = fc.ToInt(ary判定リスト(i日付)(0).対象_13_強制でリハビリ2超, False) Then
              bln定時巡回サービス時間帯 = True
            End If
            ary判定リスト(i日付)(i2).s_Set対象_13_一日での２回超(bln定時巡回サービス時間帯)
          End If
        Next
      End If
    Next
  End Sub
  '  週間の場合も追加した。
  Public Shared Sub s_Set訪問看護_２回超スケジュール(ByVal io週間DBスケジュール_リスト As List(Of c週間DB_データ))
    Const MAX_DAY As Integer = 7
    Dim ary判定リスト() As List(Of c週間DB_データ) = Nothing
    Dim str日月火水木金土 As String = "日月火水木金土"
    ReDim ary判定リスト(MAX_DAY)  '1から始まってMAX_DAYで終わる。

    For Each w週間DBスケジュール As c週間DB_データ In io週間DBスケジュール_リスト
      With w週間DBスケジュール
        If 13 = .Intサービス種類 OrElse 63 = .Intサービス種類 Then
          If 2 = fc.ToInt(.対象_13_資格者区分, False) Then '訪問看護「看護職員、准看護師」
          Else
            Continue For
          End If
          ' The day index is the position of the first weekday character in 日月火水木金土, from 1 for 日
          ' to 7 for 土. A character not in that string gives 0, and the final loop skips that
          ' bucket.
          Dim i日付 As Integer = InStr(str日月火水木金土, Mid(.対象_曜日, 1, 1))
          If ary判定リスト(i日付) Is Nothing Then
            ary判定リスト(i日付) = New List(Of c週間DB_データ)()
            ary判定リスト(i日付).Add(w週間DBスケジュール)
            Continue For
          End If
          '--------------------------
          Dim w対象前after As New cFor(Of c週間DB_データ)(ary判定リスト(i日付), cFor(Of c週間DB_データ).en処理順.先頭から)
          Dim w挿入済 As Boolean = False
          For Each w週間DBスケジュール2 As c週間DB_データ In w対象前after
            If .サービス開始日時 < w週間DBスケジュール2.サービス開始日時 Then
              ary判定リスト(i日付).Insert(w対象前after._pInt処理中Index, w週間DBスケジュール)
              w挿入済 = True
              Exit For
            End If
          Next
          If Not w挿入済 Then
            ary判定リスト(i日付).Add(w週間DBスケジュール)
          End If
        End If
      End With
    Next
    For i日付 As Integer = 1 To ary判定リスト.Length - 1
      If Not ary判定リスト(i日付) Is Nothing Then
        For i2 As Integer = 0 To ary判定リスト(i日付).Count - 1
          If Not ary判定リスト(i日付)(i2) Is Nothing Then
            '2超スケジュールかどうかをsetする
            Dim bln定時巡回サービス時間帯 As Boolean = 2 < ary判定リスト(i日付).Count
            If 2 = fc.ToInt(ary判定リスト(i日付)(0).対象_13_強制でリハビリ2超, False) Then
              bln定時巡回サービス時間帯 = True
            End If
            ary判定リスト(i日付)(i2).s_Set対象_13_一日での２回超(bln定時巡回サービス時間帯)
          End If
        Next
      End If
    Next
  End Sub

#End Region

End Class

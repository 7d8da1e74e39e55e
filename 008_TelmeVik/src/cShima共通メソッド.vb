' Looks up a cached service office in two steps: the service number and office number yield a key,
' which then fetches the record.
Option Strict On
Option Explicit On

Public Class cShima共通メソッド

  Public Shared Function Get事業所情報From番号(ByVal iServiceNo As Integer, ByVal iJ_No As String) As cCashJigyosyo
    Dim v_PK As String = "" : Dim v_JigyosyoDispNo As String = ""

    mCashManager.Get_サービス事業所情報_JigyosyoNo(iServiceNo, iJ_No, v_PK, v_JigyosyoDispNo, False, "", "")
    Return mCashManager.Get_サービス事業所情報_PK_Key(v_PK)
  End Function
End Class

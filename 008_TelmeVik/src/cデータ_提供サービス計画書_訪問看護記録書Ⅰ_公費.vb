' Holds one public-expense row, filled by the constructor, plus an update flag and index that
' callers set separately.
Option Strict On
#Region "提供サービス計画書_訪問看護記録書Ⅰ_公費"
Public Class cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費
	Inherits cデータ_基本
	Private mIsUpdate As Boolean = False
	''' <summary>
	''' Starts False, and nothing in this class changes it.
	''' </summary>
	Public Property _IsUpdate As Boolean
		Get
			Return mIsUpdate
		End Get
		Set(ByVal value As Boolean)
			mIsUpdate = value
		End Set
	End Property

	Public pNo As Integer							'削除予約Index

	Public PK_記録書Ⅰ_公費 As Integer				 'integer Primary Key Not Null,
	Public FK_記録書Ⅰ基準 As Integer				 'integer,
	Public 法別番号 As String						'法別番号 text,
	Public 公費名称 As String						'公費名称 text,
	Public 負担者番号 As String					'負担者番号 text,
	Public 受給者番号 As String					'受給者番号 text,
	Public 期間_開始 As Date						'期間_開始 date,
	Public 期間_終了 As Date						'期間_終了 date,
	Public 給付率 As String						'給付率 real,
	''' <summary>
	''' The rate argument comes before the two dates, unlike the field order; FK_記録書Ⅰ基準 and pNo are
	''' not set here and stay 0.
	''' </summary>
	Sub New(ByVal iKey As String, ByVal iHobe As String, ByVal iMei As String, ByVal iHutan As String, ByVal iJukyu As String, ByVal iKyuhu As String, ByVal iKaishi As Date, ByVal iSyuryo As Date, ByVal iPK As Integer)
		更新キー = iKey
		法別番号 = iHobe
		公費名称 = iMei
		負担者番号 = iHutan
		受給者番号 = iJukyu
		給付率 = iKyuhu
		期間_開始 = iKaishi
		期間_終了 = iSyuryo
		PK_記録書Ⅰ_公費 = iPK
	End Sub
	''' <summary>
	''' Returns the runtime type, so a subclass instance reports its own type.
	''' </summary>
	Public Overrides Function GetDataClassType() As Type
		Return Me.GetType
	End Function
End Class
#End Region

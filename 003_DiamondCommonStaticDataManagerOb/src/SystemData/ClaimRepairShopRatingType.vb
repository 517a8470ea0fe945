' Represents one claim repair shop rating type lookup row, adding its own id and an integer rating
' code to the inherited description data. Both values come from the row-loading override, and both
' are serialized as data contract members.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimRepairShopRatingType : Inherits GenericDescriptionSystemObject

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region "Protected Overridable Member"
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			ClaimRepairShopRatingTypeId = CInt(dr("claimrepairshopratingtype_id"))
			' rating_code must be a non-null value that converts to Integer. CInt rounds a
			' fractional number to the nearest integer, sending halves to the even neighbor; for
			' example, 2.5 becomes 2.
			RatingCode = CInt(dr("rating_code"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimRepairShopRatingTypeId")> Private m_ClaimRepairShopRatingTypeId As Integer
		Public Property ClaimRepairShopRatingTypeId() As Integer
			Get
				Return m_ClaimRepairShopRatingTypeId
			End Get
			Set(value As Integer)
				m_ClaimRepairShopRatingTypeId = value
			End Set
		End Property

		<DataMember(name:="RatingCode")> Private m_RatingCode As Integer
		Public Property RatingCode() As Integer
			Get
				Return m_RatingCode
			End Get
			Set(ByVal Value As Integer)
				m_RatingCode = Value
			End Set
		End Property

#End Region

	End Class
End Namespace

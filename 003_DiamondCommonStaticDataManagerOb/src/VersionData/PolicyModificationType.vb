' Represents a versioned lookup row carrying an integer id and a decimal default discount. The
' override reads both from the row, and both are serialized as named data-contract members.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyModificationType
		Inherits GenericVersionObject
		<DataMember(Name:="PolicyModificationTypeId")> _
		Private m_PolicyModificationTypeId As Integer

		<DataMember(Name:="DefaultDiscount")> _
		Private m_DefaultDiscount As Decimal

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			PolicyModificationTypeId = dr("policymodificationtype_id")
			' Converted to Decimal from whatever numeric type the column holds, so an integer 10
			' becomes 10D; DBNull throws InvalidCastException.
			DefaultDiscount = dr("default_discount")
		End Sub

		Public Property PolicyModificationTypeId() As Integer
			Get
				Return m_PolicyModificationTypeId
			End Get
			Set

				m_PolicyModificationTypeId = value
			End Set
		End Property
		
		Public Property DefaultDiscount() As Decimal
			Get
				Return m_DefaultDiscount
			End Get
			Set

				m_DefaultDiscount = value
			End Set
		End Property
		
	End Class
End Namespace

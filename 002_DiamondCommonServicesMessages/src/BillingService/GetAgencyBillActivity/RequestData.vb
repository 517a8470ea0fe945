' Carries the inputs of the agency bill activity call as a WCF data contract: an agency Id, a bill
' method Id and a system date, each kept in a private field behind a property. A field holding its
' type's default, such as an Id of 0, is left out of the serialized message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetAgencyBillActivity
	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="SysDate", EmitDefaultValue:=False)> _
		Private m_SysDate As InsDateTime

		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
		Private m_AgencyId As Integer

		<DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
		Private m_BillMethodId As Integer

		Public Sub New()
		End Sub

		''' <summary>
		''' SysDate is still a data member, so a value that is set is sent even though the property
		''' is marked obsolete.
		''' </summary>
		<Obsolete("Not Used")>
		Public Property SysDate() As InsDateTime
			Get
				Return m_SysDate
			End Get
			Set(ByVal value As InsDateTime)
				m_SysDate = value
			End Set
		End Property

		Public Property AgencyId() As Integer
			Get
				Return m_AgencyId
			End Get
			Set(ByVal value As Integer)
				m_AgencyId = value
			End Set
		End Property

		Public Property BillMethodId() As Integer
			Get
				Return m_BillMethodId
			End Get
			Set(ByVal value As Integer)
				m_BillMethodId = value
			End Set
		End Property
	End Class

End Namespace

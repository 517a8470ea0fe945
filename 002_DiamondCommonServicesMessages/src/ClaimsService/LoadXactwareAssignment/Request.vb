' Sends a company id to LoadXactwareAssignment. An id of 0 is left out of the message because it
' is the Integer default.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadXactwareAssignment
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Private m_CompanyId As Integer = Nothing

		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				m_CompanyId = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadXactwareAssignment.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace

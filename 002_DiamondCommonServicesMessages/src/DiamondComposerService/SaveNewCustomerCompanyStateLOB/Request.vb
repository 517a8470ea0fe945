' Carries CustomerId, CompanyId, StateId and LOBId for the SaveNewCustomerCompanyStateLOB message.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.SaveNewCustomerCompanyStateLOB

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' CustomerId is Short; every member here is omitted at 0, so a 0 id reads back as 0 with
		''' no trace in the payload.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		 Public Property CustomerId() As Short

		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
		 Public Property CompanyId() As Integer

		<DataMember(Name:="StateId", EmitDefaultValue:=False)> _
		 Public Property StateId() As Integer

		<DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
		 Public Property LOBId() As Integer

	End Class

	<MessageContract(WrapperName:="SaveNewCustomerCompanyStateLOB.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace

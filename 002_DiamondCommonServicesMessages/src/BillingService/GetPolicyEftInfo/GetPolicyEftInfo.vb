' Requests a policy's EFT details by policy id and returns success together with an Eft object.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.EFT

Namespace BillingService.GetPolicyEftInfo

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				m_PolicyId = Value
			End Set
		End Property

		Public Sub New()
		End Sub
	End Class

	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set
				m_Success = Value
			End Set
		End Property

		''' <summary>
		''' The field is created with New and exposed only through a read-only property, so on the
		''' sending side it is never Nothing and is always written. When reading, the serializer
		''' fills the private field directly, which is how the read-only property still gets the
		''' incoming value.
		''' </summary>
		<DataMember(Name:="Eft", EmitDefaultValue:=False)>
		Private m_Eft As New Eft
		Public ReadOnly Property Eft As Eft
			Get
				Return m_Eft
			End Get
		End Property
	End Class

	<MessageContract(WrapperName:="GetPolicyEftInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="GetPolicyEftInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace

' Message contract that loads one fire department record by its Long id and returns it as a
' ClaimFireDept object.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.PoliceFire

Namespace ClaimsService.LoadDeptClaimFire
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The wire name ends in upper-case "ID", while the list call uses "Id". Data contract
		''' member names are case sensitive, so senders must match this exact spelling.
		''' </summary>
		<DataMember(Name:="ClaimFireDeptID", EmitDefaultValue:=False)> Private m_ClaimFireDeptId As Long

		Public Property ClaimFireDeptId() As Long
			Get
				Return m_ClaimFireDeptId
			End Get
			Set(ByVal Value As Long)
				m_ClaimFireDeptId = Value
			End Set
		End Property

	End Class
	<DataContract()> Public Class ResponseData
		Inherits ResponseDataBase
		''' <summary>
		''' The New initializer gives locally built responses an object to fill.
		''' DataContractSerializer does not run field initializers when it reads a message, so the
		''' property returns Nothing if the sender set it to Nothing.
		''' </summary>
		<DataMember(Name:="ClaimFireDept", EmitDefaultValue:=False)> Private m_ClaimFireDept As New ClaimFireDept

		Public Property ClaimFireDept() As ClaimFireDept
			Get
				Return m_ClaimFireDept
			End Get
			Set(ByVal Value As ClaimFireDept)
				m_ClaimFireDept = Value
			End Set
		End Property

	End Class
	<MessageContract(WrapperName:="LoadDeptClaimFire.Request")> Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="LoadDeptClaimFire.Response")> Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace

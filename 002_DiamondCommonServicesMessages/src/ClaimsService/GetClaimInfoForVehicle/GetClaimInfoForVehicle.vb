' Request and response contracts for looking up claim list entries by policy id and image number.
' The request sends two integers and the response returns a collection of ClaimListData. The
' Request and Response classes bind each payload to a named message wrapper through their generic
' base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.List
Imports Diamond.Common.Objects

Namespace ClaimsService.GetClaimInfoForVehicle
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' With EmitDefaultValue False, a zero id is not written and deserializes back to zero, so
		''' zero and absent cannot be told apart.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
	  Private m_PolicyImageNum As Integer

		Public Sub New()

		End Sub

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property
	End Class
	
	<DataContract()> _
	<KnownType(GetType(ClaimListData))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ClaimsList", EmitDefaultValue:=False)>
		Private m_ClaimsList As InsCollection(Of ClaimListData)

		Public Sub New()

		End Sub

		Public Property ClaimsList() As InsCollection(Of ClaimListData)
			Get
				Return m_ClaimsList
			End Get
			Set(value As InsCollection(Of ClaimListData))
				m_ClaimsList = value
			End Set
		End Property

		''' <summary>
		''' All three serialization callbacks have empty bodies, so the serializer calls them to no
		''' effect.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			'Do Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			'Do Nothing
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			'Do Nothing
		End Sub

	End Class

	<MessageContract(WrapperName:="GetClaimInfoForVehicle.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="GetClaimInfoForVehicle.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace

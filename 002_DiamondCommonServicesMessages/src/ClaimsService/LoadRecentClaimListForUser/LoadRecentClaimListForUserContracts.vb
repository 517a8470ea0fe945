' Defines the LoadRecentClaimListForUser messages. The request carries a single user id, and the
' response returns a collection of RecentClaimNumber items. The collection getter creates an empty
' collection when its field is Nothing, so readers always get a collection. The response has no
' Success flag, and its three serialization callbacks are empty hooks that the serializer runs
' around each write and read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadRecentClaimListForUser

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A user id of zero is omitted, so the service reads zero whether the caller set zero or
		''' left the id unset.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="UsersId")>
		Private m_UsersId As Integer

		''' <summary>
		''' UsersId 
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property UsersId() As Integer
			Get
				Return Me.m_UsersId
			End Get
			Set(ByVal value As Integer)
				Me.m_UsersId = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase


		''' <summary>
		''' No KnownType attribute accompanies this member, unlike the other collection responses
		''' here.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimNumbers")>
		Private m_ClaimNumbers As InsCollection(Of Claims.RecentClaimNumber)

		''' <summary>
		''' ClaimNumbers
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimNumbers() As InsCollection(Of Claims.RecentClaimNumber)
			Get
				' The first read of a Nothing field stores a new empty collection. This includes a
				' response that arrived with no claim numbers, since an empty or Nothing
				' collection may be omitted on send.
				If m_ClaimNumbers Is Nothing Then
					m_ClaimNumbers = New InsCollection(Of Claims.RecentClaimNumber)()
				End If
				Return Me.m_ClaimNumbers
			End Get
			Set(value As InsCollection(Of Claims.RecentClaimNumber))
				' Assigning Nothing is undone by the next read, which replaces it with an empty
				' collection.
				Me.m_ClaimNumbers = value
			End Set
		End Property

		''' <summary>
		''' Called before object is serialized
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' Called after objectserialization
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' Called after deserialization
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
	End Class

	<MessageContract(WrapperName:="LoadRecentClaimListForUser.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' The wrapper name must match on client and service for the response body to bind to this
	''' type.
	''' </summary>
	<MessageContract(WrapperName:="LoadRecentClaimListForUser.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace

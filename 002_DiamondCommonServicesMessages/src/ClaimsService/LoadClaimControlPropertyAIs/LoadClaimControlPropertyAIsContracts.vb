' Defines the messages for LoadClaimControlPropertyAIs. The request identifies a property by claim
' control id and property number. The response carries a collection of ClaimControlPropertyAI
' items and a Success flag. Both keys are integers that omit their default, so if either is left
' at zero the request sends only the other. The three serialization callbacks in the response are
' empty hooks that the serializer runs around each write and read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimControlPropertyAIs

	<DataContract()>
	Public Class RequestData
        Inherits RequestDataBase


		''' <summary>
		''' The serializer reads and writes this private field directly, so the property setter is
		''' not on the wire path and adds no checks there.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
		Private m_ClaimControlId As Integer

		''' <summary>
		''' ClaimControl Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlId() As Integer
			Get
				Return Me.m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimControlId = value
			End Set
		End Property


		''' <summary>
		''' A property number of zero is not written. The receiver cannot tell it apart from one
		''' that was never set.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlPropertyNum")>
		Private m_ClaimControlPropertyNum As Integer

		''' <summary>
		''' ClaimControlProperty Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlPropertyNum() As Integer
			Get
				Return Me.m_ClaimControlPropertyNum
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimControlPropertyNum = value
			End Set
		End Property
	End Class

	<DataContract()>
	<KnownType(GetType(Claims.ClaimControl.ClaimControlPropertyAI))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The getter does no lazy creation. A collection that is Nothing is dropped from the
		''' message and reads back as Nothing.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlPropertyAIs")>
		Private m_ClaimControlPropertyAIs As InsCollection(Of Claims.ClaimControl.ClaimControlPropertyAI)

		''' <summary>
		''' ClaimControlPropertyAIs
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlPropertyAIs() As InsCollection(Of Claims.ClaimControl.ClaimControlPropertyAI)
			Get
				Return Me.m_ClaimControlPropertyAIs
			End Get
			Set(ByVal value As InsCollection(Of Claims.ClaimControl.ClaimControlPropertyAI))
				Me.m_ClaimControlPropertyAIs = value
			End Set
		End Property

		''' <summary>
		''' Success is written only when it is True. A missing member means False on the receiving
		''' side.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="Success")>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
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

	<MessageContract(WrapperName:="LoadClaimControlPropertyAIs.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' The response wrapper name must match on both ends, or the message body will not bind to this
	''' type.
	''' </summary>
	<MessageContract(WrapperName:="LoadClaimControlPropertyAIs.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace

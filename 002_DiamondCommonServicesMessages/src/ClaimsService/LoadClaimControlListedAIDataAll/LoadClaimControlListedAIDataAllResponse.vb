' Defines the result message for LoadClaimControlListedAIDataAll: a collection of ClaimAI items
' and a Success flag, wrapped in a Response message contract. The serializer calls the
' OnSerializing, OnSerialized and OnDeserialized hooks around each write and read. Their bodies
' are empty, so any code added there runs for every message of this type.
Option Strict On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlListedAIDataAll

	<DataContract()>
	<KnownType(GetType(ClaimAI))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A collection that is Nothing is left out of the message and arrives as Nothing. Readers
		''' must check for that before they enumerate it.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimAIs")>
		Private m_ClaimAIs As InsCollection(Of ClaimAI)

		''' <summary>
		''' ClaimAIs
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimAIs() As InsCollection(Of ClaimAI)
			Get
				Return Me.m_ClaimAIs
			End Get
			Set(ByVal value As InsCollection(Of ClaimAI))
				Me.m_ClaimAIs = value
			End Set
		End Property

		''' <summary>
		''' False is the default and is left out of the message. A receiver gets False whether the
		''' flag was set to False or never sent.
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

	<MessageContract(WrapperName:="LoadClaimControlListedAIDataAll.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace

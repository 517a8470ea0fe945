' Defines the WCF messages for loading the list of negotiation groups. A LoadActive flag is the
' only request input, and the result comes back as a NegotiationGroup collection.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace AdministrationService.LoadNegotiationGroups

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()
			' Initializations
		End Sub


		''' <summary>
		''' A False flag is not written to the message, and the receiver reads the missing element
		''' as False. Sending False and sending nothing look the same.
		''' </summary>
		<DataMember(Name:="LoadActive", EmitDefaultValue:=False)>
		Private m_LoadActive As Boolean
		Public Property LoadActive() As Boolean
			Get
				Return m_LoadActive
			End Get
			Set(ByVal value As Boolean)
				m_LoadActive = value
			End Set
		End Property

	End Class

	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.NegotiationGroup))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="NegotiationGroups", EmitDefaultValue:=False)>
		Private m_NegotiationGroups As InsCollection(Of NegotiationGroup)
		''' <summary>
		''' Returns the field without creating a collection, so it is Nothing when no groups element
		''' was received.
		''' </summary>
		Public Property NegotiationGroups() As InsCollection(Of NegotiationGroup)
			Get
				Return m_NegotiationGroups
			End Get
			Set(ByVal value As InsCollection(Of NegotiationGroup))
				m_NegotiationGroups = value
			End Set
		End Property

		''' <summary>
		''' These hooks are empty, so serialization uses the fields as they stand.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class
	<MessageContract(WrapperName:="LoadNegotiationGroups.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
	<MessageContract(WrapperName:="LoadNegotiationGroups.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace

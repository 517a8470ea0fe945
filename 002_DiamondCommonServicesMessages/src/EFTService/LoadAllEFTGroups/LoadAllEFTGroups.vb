' Defines the messages for loading all EFT groups. The request has no fields of its own, and the
' response returns the groups as a collection. The response's getter creates an empty collection
' on first read, so callers can add to it or enumerate it without a null check.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.LoadAllEFTGroups

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class
	''' <summary>
	''' KnownType registers EftGroup with the serializer so the group items in the collection can be
	''' read back.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Objects.EFT.EftGroup))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The serializer reads this field rather than the property. A collection that was never
		''' read or set is Nothing and is omitted, yet after such a message is deserialized the
		''' getter still returns an empty collection.
		''' </summary>
		<DataMember(Name:="EFTGroups", EmitDefaultValue:=False)>
		Private m_EFTGroups As Objects.InsCollection(Of Objects.EFT.EftGroup)
		Public Property EFTGroups() As Objects.InsCollection(Of Objects.EFT.EftGroup)
			Get
				If m_EFTGroups Is Nothing Then m_EFTGroups = New Objects.InsCollection(Of Objects.EFT.EftGroup)
				Return m_EFTGroups
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.EFT.EftGroup))
				m_EFTGroups = value
			End Set
		End Property

		#Region "Service Serializable"
		#Region "OnSerializing"
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		#End Region
		#Region "OnSerialized"
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		#End Region
		#Region "OnDeserialized"
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

		#End Region
		#End Region

	End Class
	<MessageContract(WrapperName:="LoadAllEFTGroups.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="LoadAllEFTGroups.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace

' Defines the messages for loading agency group setup: the request adds no fields of its own, and
' the response returns a collection of AgencyGroup objects.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects.Enums

Namespace AdministrationService.LoadAgencyGroupSetup

	<DataContract()>
	Public Class RequestData

		Inherits RequestDataBase

	End Class

	''' <summary>
	''' KnownType registers AgencyGroup with the serializer, so items of the collection below can be
	''' read back as that type.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Agency.AgencyGroup))>
	Public Class ResponseData

		Inherits ResponseDataBase


		''' <summary>
		''' A Nothing collection is omitted and read back as Nothing, while an empty collection is
		''' still written, so callers should handle both.
		''' </summary>
		<DataMember(Name:="LoadAgencyGroupSetup", EmitDefaultValue:=False)>
		Private m_AgencyGroupsCollection As InsCollection(Of Global.Diamond.Common.Objects.Policy.Agency.AgencyGroup)
		Public Property LoadAgencyGroupSetup() As InsCollection(Of Global.Diamond.Common.Objects.Policy.Agency.AgencyGroup)
			Get
				Return m_AgencyGroupsCollection
			End Get
			Set(ByVal value As InsCollection(Of Global.Diamond.Common.Objects.Policy.Agency.AgencyGroup))
				m_AgencyGroupsCollection = value
			End Set
		End Property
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

	<MessageContract(WrapperName:="LoadAgencyGroupSetup.Request")>
	Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAgencyGroupSetup.Response")>
	Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace

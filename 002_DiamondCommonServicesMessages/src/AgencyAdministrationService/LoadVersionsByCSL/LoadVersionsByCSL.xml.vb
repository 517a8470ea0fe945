' Defines the messages that list the versions available for a CompanyID, StateID and LobID
' combination. RequestData carries the three ids. ResponseData returns an InsCollection of Version
' objects, and the serializer fills that collection through the private field. The KnownType
' attribute registers Version so that its instances in the collection are recognized.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AgencyAdministrationService.LoadVersionsByCSL
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False, Name:="CompanyID")> _
		Private m_CompanyId As Integer

		<DataMember(EmitDefaultValue:=False, Name:="StateID")> _
		Private m_StateId As Integer

		<DataMember(EmitDefaultValue:=False, Name:="LobID")> _
		Private m_LobId As Integer

		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				m_CompanyId = value
			End Set
		End Property
		Public Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(ByVal value As Integer)
				m_StateId = value
			End Set
		End Property
		Public Property LobId() As Integer
			Get
				Return m_LobId
			End Get
			Set(ByVal value As Integer)
				m_LobId = value
			End Set
		End Property
	End Class

	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.Version))> Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(EmitDefaultValue:=False, Name:="AvailableVersions")> _
		Private m_AvailableVersions As InsCollection(Of Diamond.Common.Objects.Administration.Version)
		''' <summary>
		''' The property is read-only for callers. The list is created empty on first access, so
		''' this getter never returns Nothing, and items are added to the returned instance. Once
		''' created, an empty list is serialized as an empty element, whereas a field that was never
		''' touched stays Nothing and EmitDefaultValue omits it.
		''' </summary>
		Public ReadOnly Property AvailableVersions() As InsCollection(Of Diamond.Common.Objects.Administration.Version)
			Get
				If m_AvailableVersions Is Nothing Then
					m_AvailableVersions = New InsCollection(Of Diamond.Common.Objects.Administration.Version)
				End If

				Return m_AvailableVersions
			End Get
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadVersionsByCSL.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadVersionsByCSL.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace

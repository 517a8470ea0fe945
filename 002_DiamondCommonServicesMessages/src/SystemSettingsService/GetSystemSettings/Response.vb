' Contracts for loading system settings. The request has no fields of its own. The response
' returns a Success flag and an InsCollection of SystemSettings, and its serialization hooks are
' empty, so the data is left unchanged.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace SystemSettingsService.GetSystemSettings

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase


	End Class
#End Region

#Region "Response Data"
	''' <summary>
	''' KnownType registers SystemSettings so the serializer can resolve the collection's elements.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.SystemTables.SystemSettings))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' This collection starts as Nothing and has a setter, unlike the lazily created
		''' collections in the email responses. Readers must check for Nothing when the service
		''' returned no collection.
		''' </summary>
		<DataMember(Name:="SystemSettings", EmitDefaultValue:=False)>
		Private m_SystemSettings As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemTables.SystemSettings)


		''' <summary>Indicates whether or not the call was successful.</summary>
		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>Loaded System Settings.</summary>
		Public Property SystemSettings As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemTables.SystemSettings)
			Get
				Return Me.m_SystemSettings
			End Get
			Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemTables.SystemSettings))
				Me.m_SystemSettings = value
			End Set
		End Property

#Region "Serializing Events"

		''' <summary>
		''' These hooks run before serializing, after serializing and after deserializing, and their
		''' bodies are empty.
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

#End Region

	End Class
#End Region

#Region "Request"
	<MessageContract(WrapperName:="GetSystemSettings.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="GetSystemSettings.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace

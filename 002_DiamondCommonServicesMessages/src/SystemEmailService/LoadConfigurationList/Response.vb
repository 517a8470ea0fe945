' Response contract for listing system email configurations together with a master list of option
' types. ResponseData holds both as InsCollections that start as Nothing and are created lazily by
' their read-only getters. Callers therefore add items to the collection the getter returns
' instead of assigning one. Request and Response wrap the data types under LoadConfigurationList
' wrapper names for WCF.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.LoadConfigurationList

#Region "Response Data"
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.SystemEmail.Configuration))>
	<KnownType(GetType(Diamond.Common.Objects.SystemEmail.OptionType))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' This field stays Nothing until it is first read. While it is Nothing, EmitDefaultValue
		''' False leaves it out of the message, but an empty collection created by the getter is
		''' written.
		''' </summary>
		<DataMember(Name:="Configurations", EmitDefaultValue:=False)>
		Private m_Configurations As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.Configuration)

		<DataMember(Name:="MasterOptionTypeList", EmitDefaultValue:=False)>
		Private m_MasterOptionTypeList As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.OptionType)


		''' <summary>Indicates whether or not the call was successful.</summary>
		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>Configuration objects found by the filters.</summary>
		Public ReadOnly Property Configurations As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.Configuration)
			Get
				' Creating the collection on first access means a response read from a message
				' that lacked Configurations still yields an empty collection rather than Nothing.
				If (Me.m_Configurations Is Nothing) Then Me.m_Configurations = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.Configuration)
				Return Me.m_Configurations
			End Get
		End Property

		''' <summary>Commonly used email types for reference information.</summary>
		Public ReadOnly Property MasterOptionTypeList As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.OptionType)
			Get
				' This getter uses the same lazy creation as Configurations, for the option type
				' list.
				If (Me.m_MasterOptionTypeList Is Nothing) Then Me.m_MasterOptionTypeList = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.SystemEmail.OptionType)
				Return Me.m_MasterOptionTypeList
			End Get
		End Property


#Region "Serializing Events"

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
	<MessageContract(WrapperName:="LoadConfigurationList.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="LoadConfigurationList.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace

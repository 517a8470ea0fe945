' Contracts for comparing client versions with the server. The request sends the base and company
' UI versions as System.Version values, a ForComposer flag, a patch version string and a
' DatabaseServerNameOnly flag. The response returns a Success flag, the current version
' information and the business server, database server and database names. The three name strings
' go through serialization hooks that send blank values as absent members and hand String.Empty
' back on both sides, so code never sees Nothing in them.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace VersionService.CheckSystemVersions

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="BaseUIVersion", EmitDefaultValue:=False)>
		Private m_BaseUIVersion As System.Version

		<DataMember(Name:="CompanyUIVersion", EmitDefaultValue:=False)>
		Private m_CompanyUIVersion As System.Version

		<DataMember(Name:="ForComposer", EmitDefaultValue:=False)>
		Private m_ForComposer As Boolean

		''' <summary>
		''' This auto-property has DataMember on the property and no Name, so it is serialized under
		''' the property name PatchVersion. An unset Nothing value is left out of the message.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property PatchVersion As String

		''' <summary>
		''' This member is also named by its property. False is left out of the message and read
		''' back as False.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property DatabaseServerNameOnly As Boolean


		''' <summary>Version Information for the Base UI (Diamond Common Services) code.</summary>
		Public Property BaseUIVersion As System.Version
			Get
				Return Me.m_BaseUIVersion
			End Get
			Set(value As System.Version)
				Me.m_BaseUIVersion = value
			End Set
		End Property

		''' <summary>Version Information for the Company UI code.</summary>
		Public Property CompanyUIVersion As System.Version
			Get
				Return Me.m_CompanyUIVersion
			End Get
			Set(value As System.Version)
				Me.m_CompanyUIVersion = value
			End Set
		End Property

		Public Property ForComposer As Boolean
			Get
				Return m_ForComposer
			End Get
			Set(value As Boolean)
				m_ForComposer = value
			End Set
		End Property

	End Class
#End Region

#Region "Response Data"
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="CurrentVersionInformation", EmitDefaultValue:=False)>
		Private m_CurrentVersionInformation As Diamond.Common.Objects.ADiamondVersion

		<DataMember(Name:="BusinessServerName", EmitDefaultValue:=False)>
		Private m_BusinessServerName As String


		<DataMember(Name:="DatabaseServerName", EmitDefaultValue:=False)>
		Private m_DatabaseServerName As String

		<DataMember(Name:="DatabaseName", EmitDefaultValue:=False)>
		Private m_DatabaseName As String


		''' <summary>Indicates whether or not the call was successful.</summary>
		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>Version information for Turbo.</summary>
		Public Property CurrentVersionInformation As Diamond.Common.Objects.ADiamondVersion
			Get
				Return Me.m_CurrentVersionInformation
			End Get
			Set(value As Diamond.Common.Objects.ADiamondVersion)
				Me.m_CurrentVersionInformation = value
			End Set
		End Property

		Public Property BusinessServerName As String
			Get
				Return Me.m_BusinessServerName
			End Get
			Set(value As String)
				Me.m_BusinessServerName = value
			End Set
		End Property

		Public Property DatabaseServerName As String
			Get
				Return Me.m_DatabaseServerName
			End Get
			Set(value As String)
				Me.m_DatabaseServerName = value
			End Set
		End Property

		Public Property DatabaseName As String
			Get
				Return Me.m_DatabaseName
			End Get
			Set(value As String)
				Me.m_DatabaseName = value
			End Set
		End Property

		''' <summary>
		''' Empty or whitespace-only names become Nothing here, so EmitDefaultValue False drops them
		''' from the message. For example, a BusinessServerName of three spaces is not sent at all.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_BusinessServerName) Then Me.m_BusinessServerName = Nothing
			If String.IsNullOrWhiteSpace(Me.m_DatabaseServerName) Then Me.m_DatabaseServerName = Nothing
			If String.IsNullOrWhiteSpace(Me.m_DatabaseName) Then Me.m_DatabaseName = Nothing
		End Sub
		''' <summary>
		''' This hook runs after the message is written and turns the Nothing values back into
		''' String.Empty. The sender's object is left with empty strings, and the original
		''' whitespace is not restored.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_BusinessServerName Is Nothing Then Me.m_BusinessServerName = String.Empty
			If Me.m_DatabaseServerName Is Nothing Then Me.m_DatabaseServerName = String.Empty
			If Me.m_DatabaseName Is Nothing Then Me.m_DatabaseName = String.Empty
		End Sub
		''' <summary>
		''' A receiver that finds a name missing gets String.Empty instead of Nothing, so the three
		''' spaces from the example arrive as an empty string.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If Me.m_BusinessServerName Is Nothing Then Me.m_BusinessServerName = String.Empty
			If Me.m_DatabaseServerName Is Nothing Then Me.m_DatabaseServerName = String.Empty
			If Me.m_DatabaseName Is Nothing Then Me.m_DatabaseName = String.Empty
		End Sub
	End Class
#End Region

#Region "Request"
	<MessageContract(WrapperName:="CheckSystemVersions.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="CheckSystemVersions.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace

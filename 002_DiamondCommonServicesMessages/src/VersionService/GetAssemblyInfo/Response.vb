' Contracts for fetching version details of the one assembly named in the request. The request's
' AssemblyName goes through hooks that send a blank name as an absent member and give back
' String.Empty afterwards. The response returns an AssemblyVersionInfo.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace VersionService.GetAssemblyInfo

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="AssemblyName", EmitDefaultValue:=False)>
		Private m_AssemblyName As String

		''' <summary>Name of the assembly to get the info for.</summary>
		Public Property AssemblyName As String
			Get
				Return Me.m_AssemblyName
			End Get
			Set(value As String)
				Me.m_AssemblyName = value
			End Set
		End Property


		''' <summary>
		''' A blank or whitespace name, such as a single space, is set to Nothing so it is left out
		''' of the message. OnSerialized then leaves String.Empty in its place.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_AssemblyName) Then Me.m_AssemblyName = Nothing
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_AssemblyName Is Nothing Then Me.m_AssemblyName = String.Empty
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A missing AssemblyName is read as String.Empty, never Nothing.
			If Me.m_AssemblyName Is Nothing Then Me.m_AssemblyName = String.Empty
		End Sub
	End Class
#End Region

#Region "Response Data"
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This field is serialized under the name CurrentVersionInformation, so the element name
		''' differs from the VersionInformation property.
		''' </summary>
		<DataMember(Name:="CurrentVersionInformation", EmitDefaultValue:=False)>
		Private m_VersionInformation As Diamond.Common.Objects.AssemblyVersionInfo

		''' <summary>Version information for the assembly.</summary>
		Public Property VersionInformation As Diamond.Common.Objects.AssemblyVersionInfo
			Get
				Return Me.m_VersionInformation
			End Get
			Set(value As Diamond.Common.Objects.AssemblyVersionInfo)
				Me.m_VersionInformation = value
			End Set
		End Property

	End Class
#End Region

#Region "Request"
	<MessageContract(WrapperName:="GetAssemblyInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="GetAssemblyInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace

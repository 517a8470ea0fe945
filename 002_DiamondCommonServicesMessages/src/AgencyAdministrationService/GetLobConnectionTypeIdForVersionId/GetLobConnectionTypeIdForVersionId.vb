Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages

Namespace AgencyAdministrationService.GetLobConnectionTypeIdForVersionId
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' The field is named m_Version, but the wire name is VersionID. A value of 0 is left out
		''' and reads back as 0.
		''' </summary>
		<DataMember(Name:="VersionID", EmitDefaultValue:=False)>
		Private m_Version As Integer

		''' <summary>
		''' A ConnectionType of 0 is not written, so the service reads 0 for both a zero and an
		''' unset value.
		''' </summary>
		<DataMember(Name:="ConnectionType", EmitDefaultValue:=False)>
		Private m_ConnectionType As Integer

		''' <summary>
		''' Facade request data for the GetLobConnectionTypeIdForVersionId request
		''' </summary>
		''' <value>The Version ID</value>
		Public Property VersionID() As Integer
			Get
				Return m_Version
			End Get
			Set(ByVal value As Integer)
				m_Version = value
			End Set
		End Property

		''' <summary>
		''' Facade request data for the GetLobConnectionTypeIdForVersionId request
		''' </summary>
		''' <value>The radio connection ID</value>
		Public Property ConnectionType() As Integer
			Get
				Return m_ConnectionType
			End Get
			Set(ByVal value As Integer)
				m_ConnectionType = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData : Inherits ResponseDataBase

		''' <summary>
		''' A response with ConnectionType 0 carries no element, and the client reads 0.
		''' </summary>
		<DataMember(Name:="ConnectionType", EmitDefaultValue:=False)>
		Private m_ConnectionType As Integer

		''' <summary>
		''' Facade response data for the GetLobConnectionTypeIdForVersionId request
		''' </summary>
		''' <value>The radio connection ID</value>
		Public Property ConnectionType() As Integer
			Get
				Return m_ConnectionType
			End Get
			Set(ByVal value As Integer)
				m_ConnectionType = value
			End Set
		End Property

	End Class


	<MessageContract(WrapperName:="GetLobConnectionTypeIdForVersionId.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Clients match on this wrapper name; changing it breaks existing callers.
	''' </summary>
	<MessageContract(WrapperName:="GetLobConnectionTypeIdForVersionId.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace

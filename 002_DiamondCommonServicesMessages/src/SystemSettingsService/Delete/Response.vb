' Contracts for deleting one system setting. The request carries the SystemSettings object to
' remove and the response returns whether the deletion succeeded, each wrapped under Delete
' wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace SystemSettingsService.Delete

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' When this field is Nothing it is left out of the message, so the service receives
		''' Nothing for Setting.
		''' </summary>
		<DataMember(Name:="Setting", EmitDefaultValue:=False)>
		Private m_Setting As Diamond.Common.Objects.SystemTables.SystemSettings

		''' <summary>System Setting to Delete.</summary>
		Public Property Setting As Diamond.Common.Objects.SystemTables.SystemSettings
			Get
				Return Me.m_Setting
			End Get
			Set(value As Diamond.Common.Objects.SystemTables.SystemSettings)
				Me.m_Setting = value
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

		''' <summary>Indicates whether or not the call was successful.</summary>
		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

	End Class
#End Region

#Region "Request"
	''' <summary>
	''' The wrapper name Delete.Request is the element that encloses the body, so renaming it
	''' changes the wire contract.
	''' </summary>
	<MessageContract(WrapperName:="Delete.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="Delete.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace

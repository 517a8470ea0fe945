' Contracts for saving one system email configuration. The request carries the Configuration
' object and the response reports only a Success flag, each wrapped under SaveConfiguration
' wrapper names for WCF.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.SaveConfiguration

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Because of EmitDefaultValue False, a Nothing configuration is left out of the message,
		''' and the service receives Nothing as well.
		''' </summary>
		<DataMember(Name:="Configuration", EmitDefaultValue:=False)>
		Private m_Configuration As Diamond.Common.Objects.SystemEmail.Configuration


		''' <summary>Configuration to save.</summary>
		Public Property Configuration As Diamond.Common.Objects.SystemEmail.Configuration
			Get
				Return Me.m_Configuration
			End Get
			Set(value As Diamond.Common.Objects.SystemEmail.Configuration)
				Me.m_Configuration = value
			End Set
		End Property

	End Class
#End Region

#Region "Response Data"
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False Success is not written. The receiver reads the missing member as False, so a
		''' failure and an absent flag look the same.
		''' </summary>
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
	<MessageContract(WrapperName:="SaveConfiguration.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="SaveConfiguration.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace

' Carries a delete-environment call: the request holds one CustomerEnvironment and the response
' one Success flag. Each data class is wrapped by a generic Request or Response whose WrapperName
' names the SOAP body element, which client and service must match.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.DeleteCustomerEnvironment
	<DataContract> _
	Public Class RequestData
		Inherits RequestDataBase
		
#Region "Class Members"
		''' <summary>
		''' With EmitDefaultValue False, a request whose environment was never set sends no
		''' Environment element, and the service sees Nothing.
		''' </summary>
		<DataMember(Name:="Environment", EmitDefaultValue:=False)> _
		Private m_Environment As CustomerEnvironment
#End Region

#Region "Properties"
		Public Property Environment() As CustomerEnvironment
			Get
				Return m_Environment
			End Get
			Set(value As CustomerEnvironment)
				m_Environment = Value
			End Set
		End Property
#End Region

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
#Region "Class Members"
		''' <summary>
		''' False is omitted on the wire and read back as False, so a missing element and an
		''' explicit failure look the same.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
#End Region

#Region "Properties"
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = Value
			End Set
		End Property
#End Region
	End Class

	<MessageContract(WrapperName:="DeleteCustomerEnvironment.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DeleteCustomerEnvironment.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace

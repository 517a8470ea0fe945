' Carries the request and reply for interpreting policy records on one claim: the request holds
' only a claim control id and the reply only a Success flag, each wrapped in
' InterpretPolicyRecords message classes.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace ClaimsService.InterpretPolicyRecords

#Region " Request Data "
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Member Definitions"
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer
#End Region

#Region "Properties"
		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimControlId = Value
			End Set
		End Property

#End Region

	End Class
#End Region

#Region " Response Data "
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Member Definitions"
		''' <summary>
		''' False is the default and is omitted on the wire, so a reply reporting failure and a
		''' reply that never set the flag look the same to the caller.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
#End Region

#Region "Properties"
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

#End Region


	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="InterpretPolicyRecords.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="InterpretPolicyRecords.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace

' Sends a batch of customer-to-composer-user links, each a Tuple of Short, Integer and Boolean,
' and returns Success. The list getter creates an empty List on first read, so callers can Add
' straight away.
#Region "Imports"
Imports System.Runtime.Serialization
Imports System.ServiceModel
#End Region

Namespace DiamondComposerService.SaveCustomerUserAccess
	<DataContract> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		''' <summary>
		''' Tuple elements are positional, so sender and service must agree on their order. The
		''' Short comes first, matching the type of CustomerId in sibling requests, followed by the
		''' Integer and then the Boolean.
		''' </summary>
		<DataMember(Name:="CustomerComposerUserLinks", EmitDefaultValue:=False)> _
		Private m_CustomerComposerUserLinks As List(Of Tuple(Of Short, Integer, Boolean))
#End Region

#Region "Properties"
		Public Property CustomerComposerUserLinks() As List(Of Tuple(Of Short, Integer, Boolean))
			Get
				If m_CustomerComposerUserLinks Is Nothing Then
					m_CustomerComposerUserLinks = New List(Of Tuple(Of Short, Integer, Boolean))()
				End If
				Return m_CustomerComposerUserLinks
			End Get
			Set(value As List(Of Tuple(Of Short, Integer, Boolean)))
				m_CustomerComposerUserLinks = value
			End Set
		End Property
#End Region
	End Class

	<DataContract> _
	Public Class ResponseData
		Inherits ResponseDataBase
#Region "Class Members"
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

	<MessageContract(WrapperName:="SaveCustomerUserAccess.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="SaveCustomerUserAccess.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace

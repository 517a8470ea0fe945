' Defines the request and response messages for deleting an outside auditor by its integer id.
' RequestData and ResponseData hold the payload, and Request and Response wrap them through the
' generic base classes under named message wrappers. Option Strict On forbids implicit narrowing
' conversions in this file's code.
#Region " Option Statements "

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region " Imports "


Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

Namespace PolicyService.DeleteOutsideAuditor
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Private Data Members "

		''' <summary>
		''' Serialized from the private field rather than from the property. An id of 0 is left out
		''' of the message and reads back as 0.
		''' </summary>
		<DataMember(Name:="OutsideAuditorId", EmitDefaultValue:=False)>
		Private m_OutsideAuditorId As Int32

#End Region

#Region " Public Properties "
		Public Property OutsideAuditorId() As Int32
			Get
				Return m_OutsideAuditorId
			End Get
			Set(value As Int32)
				m_OutsideAuditorId = value
			End Set
		End Property
#End Region

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase


#Region " Private Variables "

		''' <summary>
		''' A False result is omitted from the message and reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

#End Region


#Region " Public Properties "

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

#End Region

	End Class

	<MessageContract(WrapperName:="DeleteOutsideAuditor.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DeleteOutsideAuditor.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace

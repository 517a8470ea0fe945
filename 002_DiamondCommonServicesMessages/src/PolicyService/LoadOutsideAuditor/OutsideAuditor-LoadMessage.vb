' Defines the message pair for loading a single outside auditor by id. RequestData carries
' OutsideAuditorId, and ResponseData returns the OutsideAuditor object together with a Success
' flag. Both payloads serialize through their private fields and are wrapped by Request and
' Response under named message wrappers.
#Region " Option Statements "

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region " Imports "

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

Namespace PolicyService.LoadOutsideAuditor
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Private Data Members "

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

	''' <summary>
	''' OutsideAuditor is registered as a known type for the contract. When that member is Nothing,
	''' it is omitted from the message and the receiver reads Nothing.
	''' </summary>
	<DataContract(), KnownType(GetType(OutsideAuditor))>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Private Data Members "

		<DataMember(Name:="OutsideAuditor", EmitDefaultValue:=False)>
		Private m_OutsideAuditor As OutsideAuditor

		''' <summary>
		''' Success is carried separately from OutsideAuditor. A False flag is omitted and reads
		''' back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

#End Region

#Region " Public Properties "

		Public Property OutsideAuditor() As OutsideAuditor
			Get
				Return m_OutsideAuditor
			End Get
			Set(value As OutsideAuditor)
				m_OutsideAuditor = value
			End Set
		End Property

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

	<MessageContract(WrapperName:="LoadOutsideAuditor.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadOutsideAuditor.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
